Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdYes As System.Windows.Forms.Button
    Friend WithEvents cmdNo As System.Windows.Forms.Button
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents fraAbout As System.Windows.Forms.GroupBox
    Friend WithEvents lblProgName As System.Windows.Forms.Label
    Friend WithEvents lblAboutProg As System.Windows.Forms.Label
    Friend WithEvents lblCoperight As System.Windows.Forms.Label
    Friend WithEvents lnkMail As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSite As System.Windows.Forms.LinkLabel
    Friend WithEvents picProgIco As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblQuestion = New System.Windows.Forms.Label()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdYes = New System.Windows.Forms.Button()
        Me.cmdNo = New System.Windows.Forms.Button()
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.fraAbout = New System.Windows.Forms.GroupBox()
        Me.lnkSite = New System.Windows.Forms.LinkLabel()
        Me.lnkMail = New System.Windows.Forms.LinkLabel()
        Me.lblCoperight = New System.Windows.Forms.Label()
        Me.picProgIco = New System.Windows.Forms.PictureBox()
        Me.lblAboutProg = New System.Windows.Forms.Label()
        Me.lblProgName = New System.Windows.Forms.Label()
        Me.fraAbout.SuspendLayout()
        CType(Me.picProgIco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(272, 23)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Решение проблем. Если что-то сломалось"
        '
        'lblQuestion
        '
        Me.lblQuestion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQuestion.Location = New System.Drawing.Point(40, 48)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(296, 56)
        Me.lblQuestion.TabIndex = 1
        Me.lblQuestion.Text = "<Текст\Вопрос>"
        '
        'cmdNext
        '
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdNext.Location = New System.Drawing.Point(72, 112)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(80, 24)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.Text = "Продолжить"
        '
        'cmdYes
        '
        Me.cmdYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdYes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdYes.Location = New System.Drawing.Point(168, 112)
        Me.cmdYes.Name = "cmdYes"
        Me.cmdYes.Size = New System.Drawing.Size(40, 24)
        Me.cmdYes.TabIndex = 3
        Me.cmdYes.Text = "Да"
        '
        'cmdNo
        '
        Me.cmdNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdNo.Location = New System.Drawing.Point(208, 112)
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.Size = New System.Drawing.Size(40, 24)
        Me.cmdNo.TabIndex = 4
        Me.cmdNo.Text = "Нет"
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAbout.Location = New System.Drawing.Point(8, 144)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(160, 24)
        Me.cmdAbout.TabIndex = 5
        Me.cmdAbout.Text = "О программе"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Location = New System.Drawing.Point(184, 144)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(160, 24)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "Выход"
        '
        'cmdNew
        '
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdNew.Location = New System.Drawing.Point(264, 112)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(80, 24)
        Me.cmdNew.TabIndex = 7
        Me.cmdNew.Text = "Сначала"
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(304, 8)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(32, 20)
        Me.txtNum.TabIndex = 8
        Me.txtNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNum.Visible = False
        '
        'fraAbout
        '
        Me.fraAbout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraAbout.Controls.Add(Me.lnkSite)
        Me.fraAbout.Controls.Add(Me.lnkMail)
        Me.fraAbout.Controls.Add(Me.lblCoperight)
        Me.fraAbout.Controls.Add(Me.picProgIco)
        Me.fraAbout.Controls.Add(Me.lblAboutProg)
        Me.fraAbout.Controls.Add(Me.lblProgName)
        Me.fraAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraAbout.Location = New System.Drawing.Point(8, 0)
        Me.fraAbout.Name = "fraAbout"
        Me.fraAbout.Size = New System.Drawing.Size(336, 136)
        Me.fraAbout.TabIndex = 9
        Me.fraAbout.TabStop = False
        Me.fraAbout.Text = "О программе"
        Me.fraAbout.Visible = False
        '
        'lnkSite
        '
        Me.lnkSite.AutoSize = True
        Me.lnkSite.Location = New System.Drawing.Point(232, 114)
        Me.lnkSite.Name = "lnkSite"
        Me.lnkSite.Size = New System.Drawing.Size(101, 13)
        Me.lnkSite.TabIndex = 5
        Me.lnkSite.TabStop = True
        Me.lnkSite.Text = "program-site.example"
        '
        'lnkMail
        '
        Me.lnkMail.Location = New System.Drawing.Point(160, 112)
        Me.lnkMail.Name = "lnkMail"
        Me.lnkMail.Size = New System.Drawing.Size(64, 16)
        Me.lnkMail.TabIndex = 4
        Me.lnkMail.TabStop = True
        Me.lnkMail.Text = "author@mail.example"
        Me.lnkMail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCoperight
        '
        Me.lblCoperight.Location = New System.Drawing.Point(16, 112)
        Me.lblCoperight.Name = "lblCoperight"
        Me.lblCoperight.Size = New System.Drawing.Size(136, 16)
        Me.lblCoperight.TabIndex = 3
        Me.lblCoperight.Text = "Copyright 2006, Author (AU)"
        Me.lblCoperight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picProgIco
        '
        Me.picProgIco.Location = New System.Drawing.Point(272, 56)
        Me.picProgIco.Name = "picProgIco"
        Me.picProgIco.Size = New System.Drawing.Size(48, 48)
        Me.picProgIco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picProgIco.TabIndex = 2
        Me.picProgIco.TabStop = False
        '
        'lblAboutProg
        '
        Me.lblAboutProg.Location = New System.Drawing.Point(16, 48)
        Me.lblAboutProg.Name = "lblAboutProg"
        Me.lblAboutProg.Size = New System.Drawing.Size(240, 56)
        Me.lblAboutProg.TabIndex = 1
        Me.lblAboutProg.Text = "Что-то сломалось... Как себя вести? Ответ даст эта программа. Просто ответьте на " & _
            "несколько вопросов и вы узнаете, есть у вас проблема или нет."
        '
        'lblProgName
        '
        Me.lblProgName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblProgName.Location = New System.Drawing.Point(16, 16)
        Me.lblProgName.Name = "lblProgName"
        Me.lblProgName.Size = New System.Drawing.Size(272, 23)
        Me.lblProgName.TabIndex = 0
        Me.lblProgName.Text = "Решение проблем v 1.1"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 174)
        Me.Controls.Add(Me.fraAbout)
        Me.Controls.Add(Me.txtNum)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdNo)
        Me.Controls.Add(Me.cmdYes)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.lblQuestion)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Opacity = 0.9
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Решение проблем. 2006, Author (AU)"
        Me.fraAbout.ResumeLayout(False)
        Me.fraAbout.PerformLayout()
        CType(Me.picProgIco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
