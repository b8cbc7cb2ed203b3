' A flash-card arithmetic quiz form: the four operation options set f_iOperation and deal a card,
' NextCard draws two numbers into lblTopNum and lblBottomNum, and GenerateMultipleChoices puts the
' answer from CorrectAnswer on one of four buttons and nearby values on the other three. The card
' numbers live only as label text, and the later steps parse them back to Short. CorrectAnswer
' also writes lblAnswer, which the click handlers show in the "Sorry" message. A choice click
' calls CorrectAnswerSelected, which recomputes the answer, locks the buttons and drives the
' right/wrong tallies. The limit menu items change f_iLimit, which the next dealt card uses.
Option Explicit On

Public Class frmMain

#Region " Enumerations "
    ''' <summary>
    ''' Values start at 1, so the default 0 of f_iOperation matches none of them until an option is
    ''' checked.
    ''' </summary>
    Public Enum Operation
        Add = 1
        Subtract = 2
        Multiply = 3
        Divide = 4
    End Enum

#End Region

    ''' <summary>
    ''' NextCard writes to the choice buttons and labels, so it must run after InitializeComponent
    ''' has created them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        NextCard()
    End Sub

    ''' <summary>
    ''' Holds an Operation value as Short and is compared against the enum in NextCard,
    ''' CorrectAnswer and the click handlers.
    ''' </summary>
    Private f_iOperation As Short

    ''' <summary>
    ''' Running tallies shown in lblCorrectCount and lblIncorrectCount; only MenuItem1 resets them.
    ''' </summary>
    Private f_iInCorrect As Short
    Private f_iCorrect As Short

    ''' <summary>
    ''' Top of the random draw: Int(f_iLimit * Rnd() + 1) gives 1 to f_iLimit, so 9 gives 1-9 and 12
    ''' gives 1-12.
    ''' </summary>
    Private f_iLimit As Short = 9

    ''' <summary>
    ''' Image list indexes 0 to 3 follow the order Add, Subtract, Multiply, Divide; a new card is
    ''' dealt at once so the card matches the chosen operation.
    ''' </summary>
    Private Sub optAddition_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAddition.CheckedChanged

        picOperation.Image = imlImages.Images.Item(0)
        f_iOperation = Operation.Add
        NextCard()

    End Sub

    Private Sub optSubtraction_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSubtraction.CheckedChanged

        picOperation.Image = imlImages.Images.Item(1)
        f_iOperation = Operation.Subtract
        NextCard()

    End Sub

    Private Sub optMultiplication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMultiplication.CheckedChanged

        picOperation.Image = imlImages.Images.Item(2)
        f_iOperation = Operation.Multiply
        NextCard()

    End Sub

    Private Sub optDivision_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDivision.CheckedChanged

        picOperation.Image = imlImages.Images.Item(3)
        f_iOperation = Operation.Divide
        NextCard()

    End Sub

    Private Sub NextCard()
        Dim iNum1 As Short
        Dim iNum2 As Short
        ' Static, so the count survives between calls for the life of the form.
        Static mCountCards As Short

        'Clear and enable the answer choice buttons
        cmdChoice1.Text = ""
        cmdChoice2.Text = ""
        cmdChoice3.Text = ""
        cmdChoice4.Text = ""

        cmdChoice1.Enabled = True
        cmdChoice2.Enabled = True
        cmdChoice3.Enabled = True
        cmdChoice4.Enabled = True

        'Hide the correct answer
        lblAnswer.Visible = False

        'Hide the confirmation answer
        lblConfirmation.Visible = False

        'Reseed the random number generator
        Randomize()

        Select Case f_iOperation

            ' Order does not matter for sum or product, so the two draws go straight to the
            ' labels.
            Case Operation.Add, Operation.Multiply
                'Generate two random number for the card
                lblTopNum.Text = Int((f_iLimit * Rnd()) + 1)
                lblBottomNum.Text = Int((f_iLimit * Rnd()) + 1)

            Case Operation.Subtract
                'Generate two random numbers for the card
                iNum1 = CType(Int((f_iLimit * Rnd()) + 1), Short)
                iNum2 = CType(Int((f_iLimit * Rnd()) + 1), Short)

                'Make sure first number is greater than the second number
                If iNum1 > iNum2 Then
                    lblTopNum.Text = CType(iNum1, String)
                    lblBottomNum.Text = CType(iNum2, String)
                Else
                    lblTopNum.Text = CType(iNum2, String)
                    lblBottomNum.Text = CType(iNum1, String)
                End If

            Case Operation.Divide
                ' Draws repeat until the top divides evenly by the bottom, so the quotient is a
                ' whole number. For example, 8 and 4 are kept, while 7 and 4 are drawn again. The
                ' bottom is at least 1, so Mod never divides by zero, and pairs such as n and 1
                ' always qualify.
                Do
                    'Generate two random numbers for the card
                    iNum1 = CType(Int((f_iLimit * Rnd()) + 1), Short)
                    iNum2 = CType(Int((f_iLimit * Rnd()) + 1), Short)

                    'Check for a mod of 0
                    If (iNum1 Mod iNum2) = 0 Then
                        lblTopNum.Text = CType(iNum1, String)
                        lblBottomNum.Text = CType(iNum2, String)
                        Exit Do
                    End If
                Loop

        End Select

        ' The card labels must already hold numbers here, because GenerateMultipleChoices parses
        ' them.
        GenerateMultipleChoices()
        mCountCards += 1

    End Sub

    Private Sub GenerateMultipleChoices()
        Dim iCorrectAnswer As Short
        Dim iCorrectAnswerPosition As Short

        'Get a random number from 1 - 4
        Randomize()
        ' Int(4 * Rnd() + 1) gives 1 to 4, one slot per choice button.
        iCorrectAnswerPosition = CType(Int((4 * Rnd()) + 1), Short)

        'Calculate the correct answer
        iCorrectAnswer = CorrectAnswer(CType(lblTopNum.Text, Short), CType(lblBottomNum.Text, Short), f_iOperation)

        'Assign a wrong answer to each of the four command buttons
        cmdChoice1.Text = CType(iCorrectAnswer + 1, String)
        cmdChoice2.Text = CType(Math.Abs(iCorrectAnswer - 3), String)
        cmdChoice3.Text = CType(iCorrectAnswer + 4, String)
        cmdChoice4.Text = CType(Math.Abs(iCorrectAnswer - 2), String)

        'Add the correct answer to the specified command button
        Select Case iCorrectAnswerPosition
            Case 1
                cmdChoice1.Text = CType(iCorrectAnswer, String)
            Case 2
                cmdChoice2.Text = CType(iCorrectAnswer, String)
            Case 3
                cmdChoice3.Text = CType(iCorrectAnswer, String)
            Case 4
                cmdChoice4.Text = CType(iCorrectAnswer, String)

        End Select

    End Sub

    ''' <summary>
    ''' Besides returning the answer, this stores it in lblAnswer.Text, which the click handlers
    ''' show when a wrong choice is made.
    ''' </summary>
    Private Function CorrectAnswer(ByRef iNum1 As Short, ByRef iNum2 As Short, ByRef iOperation As Short) As Short

        Dim iAnswer As Short

        Select Case iOperation

            Case Operation.Add
                iAnswer = iNum1 + iNum2
            Case Operation.Subtract
                iAnswer = iNum1 - iNum2
            Case Operation.Multiply
                ' With the largest limit of 12 the biggest product is 144, far below the Short
                ' maximum.
                iAnswer = iNum1 * iNum2
            Case Operation.Divide
                ' The / operator yields a Double, and CType rounds it to Short. NextCard only
                ' deals evenly divisible pairs, so the value is already whole.
                iAnswer = CType(iNum1 / iNum2, Short)

        End Select

        lblAnswer.Text = CType(iAnswer, String)

        Return iAnswer

    End Function

    Private Function CorrectAnswerSelected(ByVal iOperation As Short, ByVal sNumber As String) As Boolean

        Dim iAnswer As Short
        Dim iSelectedAnswer As Short

        'Disable all of the choice buttons
        cmdChoice1.Enabled = False
        cmdChoice2.Enabled = False
        cmdChoice3.Enabled = False
        cmdChoice4.Enabled = False

        'Calculate the correct answer
        Select Case iOperation
            Case Operation.Add
                iAnswer = CType(lblTopNum.Text, Short) + CType(lblBottomNum.Text, Short)
            Case Operation.Subtract
                iAnswer = CType(lblTopNum.Text, Short) - CType(lblBottomNum.Text, Short)
            Case Operation.Multiply
                iAnswer = CType(lblTopNum.Text, Short) * CType(lblBottomNum.Text, Short)
            Case Operation.Divide
                iAnswer = CType(CType(lblTopNum.Text, Short) / CType(lblBottomNum.Text, Short), Short)

        End Select

        ' The button text is parsed to Short so the comparison is numeric, not textual.
        iSelectedAnswer = CType(sNumber, Short)

        If iAnswer = iSelectedAnswer Then
            Return True
        Else
            Return False

        End If

    End Function

    Private Sub cmdChoice1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoice1.Click

        ' Showing lblAnswer reveals the value CorrectAnswer stored when the card was dealt.
        lblAnswer.Visible = True
        lblConfirmation.Visible = True

        If CorrectAnswerSelected(f_iOperation, cmdChoice1.Text) = True Then
            lblConfirmation.Text = "That's correct!"
            f_iCorrect = f_iCorrect + 1

        Else
            lblConfirmation.Text = "Sorry. The correct answer is " + lblAnswer.Text + " ."
            f_iInCorrect = f_iInCorrect + 1

        End If

        lblCorrectCount.Text = "Right: " & CStr(f_iCorrect)
        lblIncorrectCount.Text = "Wrong: " & CStr(f_iInCorrect)

    End Sub

    ''' <summary>
    ''' Same flow as cmdChoice1_Click, reading cmdChoice2's text.
    ''' </summary>
    Private Sub cmdChoice2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoice2.Click

        lblAnswer.Visible = True
        lblConfirmation.Visible = True

        If CorrectAnswerSelected(f_iOperation, cmdChoice2.Text) = True Then
            lblConfirmation.Text = "That's correct!"
            f_iCorrect = f_iCorrect + 1

        Else
            lblConfirmation.Text = "Sorry. The correct answer is " + lblAnswer.Text + " ."
            f_iInCorrect = f_iInCorrect + 1

        End If

        lblCorrectCount.Text = "Right: " & CStr(f_iCorrect)
        lblIncorrectCount.Text = "Wrong: " & CStr(f_iInCorrect)

    End Sub

    ''' <summary>
    ''' Same flow as cmdChoice1_Click, reading cmdChoice3's text.
    ''' </summary>
    Private Sub cmdChoice3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoice3.Click

        lblAnswer.Visible = True
        lblConfirmation.Visible = True

        If CorrectAnswerSelected(f_iOperation, cmdChoice3.Text) = True Then
            lblConfirmation.Text = "That's correct!"
            f_iCorrect = f_iCorrect + 1

        Else
            lblConfirmation.Text = "Sorry. The correct answer is " + lblAnswer.Text + " ."
            f_iInCorrect = f_iInCorrect + 1

        End If

        lblCorrectCount.Text = "Right: " & CStr(f_iCorrect)
        lblIncorrectCount.Text = "Wrong: " & CStr(f_iInCorrect)

    End Sub

    ''' <summary>
    ''' Same flow as cmdChoice1_Click, reading cmdChoice4's text.
    ''' </summary>
    Private Sub cmdChoice4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoice4.Click

        lblAnswer.Visible = True
        lblConfirmation.Visible = True

        If CorrectAnswerSelected(f_iOperation, cmdChoice4.Text) = True Then
            lblConfirmation.Text = "That's correct!"
            f_iCorrect = f_iCorrect + 1

        Else
            lblConfirmation.Text = "Sorry. The correct answer is " + lblAnswer.Text + " ."
            f_iInCorrect = f_iInCorrect + 1

        End If

        lblCorrectCount.Text = "Right: " & CStr(f_iCorrect)
        lblIncorrectCount.Text = "Wrong: " & CStr(f_iInCorrect)

    End Sub

    Private Sub cmdNextCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextCard.Click

        NextCard()

    End Sub

    ''' <summary>
    ''' Zeroes both tallies, refreshes their labels and deals a fresh card, so scoring restarts on a
    ''' new card.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        f_iCorrect = 0
        f_iInCorrect = 0

        lblCorrectCount.Text = "Right: " & CStr(f_iCorrect)
        lblIncorrectCount.Text = "Wrong: " & CStr(f_iInCorrect)

        NextCard()

    End Sub

    ''' <summary>
    ''' The new limit takes effect on the next card dealt, since no card is drawn here. The two
    ''' items are kept mutually exclusive through their Checked flags.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        f_iLimit = 9
        lbllimit.Text = "0-9"
        MenuItem4.Checked = True
        MenuItem3.Checked = False

    End Sub

    ''' <summary>
    ''' Same as MenuItem4_Click but with a limit of 12. The existing card stays until the next one
    ''' is dealt.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        f_iLimit = 12
        lbllimit.Text = "0-12"
        MenuItem4.Checked = False
        MenuItem3.Checked = True
    End Sub

    ''' <summary>
    ''' Only shows a message box and leaves quiz state untouched.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        MessageBox.Show("Purchase the full version of Pocket Math online at www.vendor-store.example", _
        "Pocket Math")

    End Sub

    ''' <summary>
    ''' The first card is already dealt in the constructor, so nothing is set up on Load.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
