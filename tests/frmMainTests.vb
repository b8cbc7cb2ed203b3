''' <summary>
''' One test a job of the drill form, driven through its controls as a user would.
''' </summary>
Public Class frmMainTests

    ''' <summary>
    ''' Shows the form before returning it, because a child control reports Visible as False while
    ''' its parent form is hidden, so the visibility assertions in the tests would be meaningless
    ''' otherwise.
    ''' </summary>
    Private Shared Function ShownForm() As frmMain
        Dim form As New frmMain()
        form.Show()
        Return form
    End Function

    Private Shared Function Choices(ByVal form As frmMain) As Button()
        Return New Button() {form.cmdChoice1, form.cmdChoice2, form.cmdChoice3, form.cmdChoice4}
    End Function

    ''' <summary>
    ''' Recomputes the expected answer from the two number labels as text; labels "4" and "7" give
    ''' "11". CInt throws if either label is not numeric.
    ''' </summary>
    Private Shared Function Sum(ByVal form As frmMain) As String
        Return CStr(CInt(form.lblTopNum.Text) + CInt(form.lblBottomNum.Text))
    End Function

    ''' <summary>
    ''' Returns the first of the four choice buttons whose text equals the sum, or Nothing if none
    ''' does; Sum is recomputed for each button.
    ''' </summary>
    Private Shared Function RightChoice(ByVal form As frmMain) As Button
        Return Array.Find(Choices(form), Function(b) b.Text = Sum(form))
    End Function

    ''' <summary>
    ''' Returns the first button not showing the sum, and Nothing only when all four show it.
    ''' </summary>
    Private Shared Function WrongChoice(ByVal form As frmMain) As Button
        Return Array.Find(Choices(form), Function(b) b.Text <> Sum(form))
    End Function

    <Fact>
    Public Sub StartDealsAnAdditionCard()
        Using form As frmMain = ShownForm()
            Assert.InRange(CInt(form.lblTopNum.Text), 1, 9)
            Assert.InRange(CInt(form.lblBottomNum.Text), 1, 9)
            Assert.NotNull(RightChoice(form))
            Assert.False(form.lblAnswer.Visible)
            Assert.False(form.lblConfirmation.Visible)
            Assert.Equal("Right: 0", form.lblCorrectCount.Text)
            Assert.Equal("Wrong: 0", form.lblIncorrectCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnsweringTalliesRightAndWrong()
        Using form As frmMain = ShownForm()
            RightChoice(form).PerformClick()
            Assert.Equal("That's correct!", form.lblConfirmation.Text)
            Assert.Equal("Right: 1", form.lblCorrectCount.Text)
            ' Once any answer is given, every choice is disabled, so the next card must be dealt
            ' before a second answer can be clicked.
            Assert.All(Choices(form), Sub(b) Assert.False(b.Enabled))

            form.cmdNextCard.PerformClick()
            WrongChoice(form).PerformClick()
            ' The expected message keeps a space before the final period.
            Assert.Equal("Sorry. The correct answer is " & Sum(form) & " .", form.lblConfirmation.Text)
            Assert.True(form.lblAnswer.Visible)
            Assert.Equal("Right: 1", form.lblCorrectCount.Text)
            Assert.Equal("Wrong: 1", form.lblIncorrectCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NextCardDealsAFreshCard()
        Using form As frmMain = ShownForm()
            RightChoice(form).PerformClick()
            ' Putting 0, which lies outside 1 to 9, in the top label means the range check below
            ' can pass only if Next Card writes a new number. A freshly dealt value could
            ' otherwise match the old one by chance.
            form.lblTopNum.Text = "0"

            form.cmdNextCard.PerformClick()
            Assert.InRange(CInt(form.lblTopNum.Text), 1, 9)
            Assert.NotNull(RightChoice(form))
            Assert.All(Choices(form), Sub(b) Assert.True(b.Enabled))
            Assert.False(form.lblAnswer.Visible)
            Assert.False(form.lblConfirmation.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NewResetsBothTallies()
        Using form As frmMain = ShownForm()
            RightChoice(form).PerformClick()
            form.cmdNextCard.PerformClick()
            ' Leaves one right and one wrong answer so the reset has nonzero tallies to clear.
            WrongChoice(form).PerformClick()

            form.MenuItem1.PerformClick()
            Assert.Equal("Right: 0", form.lblCorrectCount.Text)
            Assert.Equal("Wrong: 0", form.lblIncorrectCount.Text)
            Assert.False(form.lblConfirmation.Visible)

            ' Answering after the reset checks that counting restarts from zero, not just that the
            ' labels were rewritten.
            RightChoice(form).PerformClick()
            Assert.Equal("Right: 1", form.lblCorrectCount.Text)
            Assert.Equal("Wrong: 0", form.lblIncorrectCount.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Deals 300 cards and asserts that every top and bottom number lies in 1 to limit. It returns
    ''' the largest value seen, starting from 0.
    ''' </summary>
    Private Shared Function HighestOfCards(ByVal form As frmMain, ByVal limit As Integer) As Integer
        Dim highest As Integer
        For i As Integer = 1 To 300
            form.cmdNextCard.PerformClick()
            For Each number As Integer In New Integer() {CInt(form.lblTopNum.Text), CInt(form.lblBottomNum.Text)}
                Assert.InRange(number, 1, limit)
                highest = Math.Max(highest, number)
            Next
        Next
        Return highest
    End Function

    <Fact>
    Public Sub RangeOptionSetsTheLimit()
        Using form As frmMain = ShownForm()
            form.MenuItem3.PerformClick()
            Assert.Equal("0-12", form.lbllimit.Text)
            Assert.True(form.MenuItem3.Checked)
            Assert.False(form.MenuItem4.Checked)
            ' Exceeding 9 proves the wider range is actually dealt, not merely that numbers stay
            ' within 12.
            Assert.True(HighestOfCards(form, 12) > 9)

            form.MenuItem4.PerformClick()
            Assert.Equal("0-9", form.lbllimit.Text)
            Assert.True(form.MenuItem4.Checked)
            Assert.False(form.MenuItem3.Checked)
            ' The return value is discarded; the range assertions inside the helper do the
            ' checking.
            HighestOfCards(form, 9)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensABox()
        Using form As frmMain = ShownForm()
            Dim caption As String = Nothing
            ' Every 200 ms the tick handler looks for an open form other than the main one,
            ' records its caption, stops the timer and closes that form. If the box is modal, this
            ' is what lets the menu click below return.
            Dim closer As New Timer()
            closer.Interval = 200
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms
                                            If box IsNot form Then
                                                caption = box.Text
                                                closer.Stop()
                                                box.Close()
                                                Exit For
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            form.MenuItem6.PerformClick()
            ' The caption stays Nothing if no second form was found by this point, and the
            ' assertion then fails.
            closer.Dispose()
            Assert.Equal("Pocket Math", caption)
        End Using
    End Sub

    <Fact>
    Public Sub TrialOpensOnlyAddition()
        Using form As frmMain = ShownForm()
            ' Addition starts selected, while subtraction, multiplication and division are all
            ' disabled.
            Assert.True(form.optAddition.Checked)
            Assert.False(form.optSubtraction.Enabled)
            Assert.False(form.optMultiplication.Enabled)
            Assert.False(form.optDivision.Enabled)
        End Using
    End Sub

End Class
