Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents imlImages As System.Windows.Forms.ImageList
    Friend WithEvents optSubtraction As System.Windows.Forms.RadioButton
    Friend WithEvents optAddition As System.Windows.Forms.RadioButton
    Friend WithEvents optMultiplication As System.Windows.Forms.RadioButton
    Friend WithEvents optDivision As System.Windows.Forms.RadioButton
    Friend WithEvents cmdChoice1 As System.Windows.Forms.Button
    Friend WithEvents cmdChoice2 As System.Windows.Forms.Button
    Friend WithEvents cmdChoice3 As System.Windows.Forms.Button
    Friend WithEvents cmdChoice4 As System.Windows.Forms.Button
    Friend WithEvents cmdNextCard As System.Windows.Forms.Button
    Friend WithEvents lblCorrectCount As System.Windows.Forms.Label
    Friend WithEvents lblIncorrectCount As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlCard As System.Windows.Forms.Panel
    Friend WithEvents lblAnswer As System.Windows.Forms.Label
    Friend WithEvents lblBottomNum As System.Windows.Forms.Label
    Friend WithEvents lblTopNum As System.Windows.Forms.Label
    Friend WithEvents picOperation As System.Windows.Forms.PictureBox
    Friend WithEvents lblConfirmation As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents lbllimit As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.imlImages = New System.Windows.Forms.ImageList
        Me.optSubtraction = New System.Windows.Forms.RadioButton
        Me.optAddition = New System.Windows.Forms.RadioButton
        Me.optMultiplication = New System.Windows.Forms.RadioButton
        Me.optDivision = New System.Windows.Forms.RadioButton
        Me.cmdChoice1 = New System.Windows.Forms.Button
        Me.cmdChoice2 = New System.Windows.Forms.Button
        Me.cmdChoice3 = New System.Windows.Forms.Button
        Me.cmdChoice4 = New System.Windows.Forms.Button
        Me.cmdNextCard = New System.Windows.Forms.Button
        Me.lblCorrectCount = New System.Windows.Forms.Label
        Me.lblIncorrectCount = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlCard = New System.Windows.Forms.Panel
        Me.lblAnswer = New System.Windows.Forms.Label
        Me.lblBottomNum = New System.Windows.Forms.Label
        Me.lblTopNum = New System.Windows.Forms.Label
        Me.picOperation = New System.Windows.Forms.PictureBox
        Me.lblConfirmation = New System.Windows.Forms.Label
        Me.lbllimit = New System.Windows.Forms.Label
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem5)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "New"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem2.Text = "Options"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "0-12"
        '
        'MenuItem4
        '
        Me.MenuItem4.Checked = True
        Me.MenuItem4.Text = "0-9"
        '
        'MenuItem5
        '
        Me.MenuItem5.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem5.Text = "Help"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "About ..."
        '
        'imlImages
        '
        Me.imlImages.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.imlImages.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.imlImages.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.imlImages.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.imlImages.ImageSize = New System.Drawing.Size(48, 15)
        '
        'optSubtraction
        '
        Me.optSubtraction.Enabled = False
        Me.optSubtraction.Location = New System.Drawing.Point(136, 33)
        Me.optSubtraction.Size = New System.Drawing.Size(96, 16)
        Me.optSubtraction.Text = "Subtraction"
        '
        'optAddition
        '
        Me.optAddition.Checked = True
        Me.optAddition.Location = New System.Drawing.Point(136, 12)
        Me.optAddition.Size = New System.Drawing.Size(96, 16)
        Me.optAddition.Text = "Addition"
        '
        'optMultiplication
        '
        Me.optMultiplication.Enabled = False
        Me.optMultiplication.Location = New System.Drawing.Point(136, 54)
        Me.optMultiplication.Size = New System.Drawing.Size(96, 16)
        Me.optMultiplication.Text = "Multiplication"
        '
        'optDivision
        '
        Me.optDivision.Enabled = False
        Me.optDivision.Location = New System.Drawing.Point(136, 75)
        Me.optDivision.Size = New System.Drawing.Size(96, 16)
        Me.optDivision.Text = "Division"
        '
        'cmdChoice1
        '
        Me.cmdChoice1.Location = New System.Drawing.Point(12, 193)
        Me.cmdChoice1.Size = New System.Drawing.Size(48, 40)
        '
        'cmdChoice2
        '
        Me.cmdChoice2.Location = New System.Drawing.Point(68, 193)
        Me.cmdChoice2.Size = New System.Drawing.Size(48, 40)
        '
        'cmdChoice3
        '
        Me.cmdChoice3.Location = New System.Drawing.Point(124, 193)
        Me.cmdChoice3.Size = New System.Drawing.Size(48, 40)
        '
        'cmdChoice4
        '
        Me.cmdChoice4.Location = New System.Drawing.Point(180, 193)
        Me.cmdChoice4.Size = New System.Drawing.Size(48, 40)
        '
        'cmdNextCard
        '
        Me.cmdNextCard.Location = New System.Drawing.Point(155, 111)
        Me.cmdNextCard.Size = New System.Drawing.Size(72, 40)
        Me.cmdNextCard.Text = "Next Card"
        '
        'lblCorrectCount
        '
        Me.lblCorrectCount.Location = New System.Drawing.Point(8, 247)
        Me.lblCorrectCount.Size = New System.Drawing.Size(72, 16)
        Me.lblCorrectCount.Text = "Right: 0"
        '
        'lblIncorrectCount
        '
        Me.lblIncorrectCount.Location = New System.Drawing.Point(88, 247)
        Me.lblIncorrectCount.Size = New System.Drawing.Size(88, 16)
        Me.lblIncorrectCount.Text = "Wrong: 0"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 8)
        Me.PictureBox1.Size = New System.Drawing.Size(128, 144)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'pnlCard
        '
        Me.pnlCard.BackColor = System.Drawing.Color.White
        Me.pnlCard.Controls.Add(Me.lblAnswer)
        Me.pnlCard.Controls.Add(Me.lblBottomNum)
        Me.pnlCard.Controls.Add(Me.lblTopNum)
        Me.pnlCard.Controls.Add(Me.picOperation)
        Me.pnlCard.Location = New System.Drawing.Point(16, 16)
        Me.pnlCard.Size = New System.Drawing.Size(96, 128)
        '
        'lblAnswer
        '
        Me.lblAnswer.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblAnswer.ForeColor = System.Drawing.Color.Black
        Me.lblAnswer.Location = New System.Drawing.Point(16, 91)
        Me.lblAnswer.Size = New System.Drawing.Size(56, 24)
        Me.lblAnswer.Text = "x"
        Me.lblAnswer.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAnswer.Visible = False
        '
        'lblBottomNum
        '
        Me.lblBottomNum.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblBottomNum.ForeColor = System.Drawing.Color.Red
        Me.lblBottomNum.Location = New System.Drawing.Point(40, 43)
        Me.lblBottomNum.Size = New System.Drawing.Size(32, 24)
        Me.lblBottomNum.Text = "x"
        Me.lblBottomNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTopNum
        '
        Me.lblTopNum.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTopNum.ForeColor = System.Drawing.Color.Red
        Me.lblTopNum.Location = New System.Drawing.Point(40, 15)
        Me.lblTopNum.Size = New System.Drawing.Size(32, 24)
        Me.lblTopNum.Text = "x"
        Me.lblTopNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picOperation
        '
        Me.picOperation.Image = CType(resources.GetObject("picOperation.Image"), System.Drawing.Image)
        Me.picOperation.Location = New System.Drawing.Point(25, 71)
        Me.picOperation.Size = New System.Drawing.Size(45, 16)
        '
        'lblConfirmation
        '
        Me.lblConfirmation.Location = New System.Drawing.Point(16, 162)
        Me.lblConfirmation.Size = New System.Drawing.Size(216, 16)
        Me.lblConfirmation.Text = "confirmation"
        Me.lblConfirmation.Visible = False
        '
        'lbllimit
        '
        Me.lbllimit.Location = New System.Drawing.Point(200, 248)
        Me.lbllimit.Size = New System.Drawing.Size(32, 16)
        Me.lbllimit.Text = "0-9"
        Me.lbllimit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmMain
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.lbllimit)
        Me.Controls.Add(Me.lblConfirmation)
        Me.Controls.Add(Me.pnlCard)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblIncorrectCount)
        Me.Controls.Add(Me.lblCorrectCount)
        Me.Controls.Add(Me.cmdNextCard)
        Me.Controls.Add(Me.cmdChoice4)
        Me.Controls.Add(Me.cmdChoice3)
        Me.Controls.Add(Me.cmdChoice2)
        Me.Controls.Add(Me.cmdChoice1)
        Me.Controls.Add(Me.optDivision)
        Me.Controls.Add(Me.optMultiplication)
        Me.Controls.Add(Me.optSubtraction)
        Me.Controls.Add(Me.optAddition)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Text = "Pocket Math"

    End Sub

#End Region

End Class
