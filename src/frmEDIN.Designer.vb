Partial Public Class frmEDIN
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pctCity As System.Windows.Forms.PictureBox
    Friend WithEvents pctStandard As System.Windows.Forms.PictureBox
    Friend WithEvents pctLetter As System.Windows.Forms.PictureBox
    Friend WithEvents pctDuty As System.Windows.Forms.PictureBox
    Friend WithEvents txtScore As System.Windows.Forms.TextBox
    Friend WithEvents btnShowMarks As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRight As System.Windows.Forms.TextBox
    Friend WithEvents txtShown As System.Windows.Forms.TextBox
    Friend WithEvents txtPct As System.Windows.Forms.TextBox
    Friend WithEvents txtWrong As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents txthelp As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Dim appSettings As New System.Configuration.AppSettingsReader

        Me.Label1 = New System.Windows.Forms.Label
        Me.btnShowMarks = New System.Windows.Forms.Button
        Me.pctCity = New System.Windows.Forms.PictureBox
        Me.pctStandard = New System.Windows.Forms.PictureBox
        Me.pctLetter = New System.Windows.Forms.PictureBox
        Me.pctDuty = New System.Windows.Forms.PictureBox
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.txtScore = New System.Windows.Forms.TextBox
        Me.btnHome = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.txtRight = New System.Windows.Forms.TextBox
        Me.txtWrong = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtShown = New System.Windows.Forms.TextBox
        Me.txtPct = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.txthelp = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Edinburgh"
        '
        'btnShowMarks
        '
        Me.btnShowMarks.Location = New System.Drawing.Point(184, 16)
        Me.btnShowMarks.Name = "btnShowMarks"
        Me.btnShowMarks.TabIndex = 1
        Me.btnShowMarks.Text = "Show Marks"
        '
        'pctCity
        '
        Me.pctCity.Location = New System.Drawing.Point(40, 96)
        Me.pctCity.Name = "pctCity"
        Me.pctCity.Size = New System.Drawing.Size(64, 48)
        Me.pctCity.TabIndex = 2
        Me.pctCity.TabStop = False
        '
        'pctStandard
        '
        Me.pctStandard.Location = New System.Drawing.Point(120, 96)
        Me.pctStandard.Name = "pctStandard"
        Me.pctStandard.Size = New System.Drawing.Size(64, 48)
        Me.pctStandard.TabIndex = 3
        Me.pctStandard.TabStop = False
        '
        'pctLetter
        '
        Me.pctLetter.Location = New System.Drawing.Point(200, 96)
        Me.pctLetter.Name = "pctLetter"
        Me.pctLetter.Size = New System.Drawing.Size(64, 48)
        Me.pctLetter.TabIndex = 5
        Me.pctLetter.TabStop = False
        '
        'pctDuty
        '
        Me.pctDuty.Location = New System.Drawing.Point(280, 96)
        Me.pctDuty.Name = "pctDuty"
        Me.pctDuty.Size = New System.Drawing.Size(64, 48)
        Me.pctDuty.TabIndex = 6
        Me.pctDuty.TabStop = False
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(392, 104)
        Me.txtYear.MaxLength = 4
        Me.txtYear.Name = "txtYear"
        Me.txtYear.TabIndex = 7
        Me.txtYear.Text = CType(appSettings.GetValue("txtYear.Text", GetType(System.String)), String)
        '
        'txtScore
        '
        Me.txtScore.Enabled = False
        Me.txtScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScore.Location = New System.Drawing.Point(24, 176)
        Me.txtScore.Name = "txtScore"
        Me.txtScore.ReadOnly = CType(appSettings.GetValue("txtScore.ReadOnly", GetType(System.Boolean)), Boolean)
        Me.txtScore.TabIndex = 8
        Me.txtScore.Text = ""
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(432, 288)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.TabIndex = 11
        Me.btnHome.Text = "Home"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(40, 288)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.TabIndex = 9
        Me.btnNext.Text = "Next"
        '
        'txtRight
        '
        Me.txtRight.Enabled = False
        Me.txtRight.Location = New System.Drawing.Point(24, 256)
        Me.txtRight.Name = "txtRight"
        Me.txtRight.ReadOnly = True
        Me.txtRight.TabIndex = 12
        Me.txtRight.Text = ""
        '
        'txtWrong
        '
        Me.txtWrong.Enabled = False
        Me.txtWrong.Location = New System.Drawing.Point(136, 256)
        Me.txtWrong.Name = "txtWrong"
        Me.txtWrong.ReadOnly = True
        Me.txtWrong.TabIndex = 13
        Me.txtWrong.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Total Right"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(136, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Total Wrong"
        '
        'txtShown
        '
        Me.txtShown.Enabled = False
        Me.txtShown.Location = New System.Drawing.Point(248, 256)
        Me.txtShown.Name = "txtShown"
        Me.txtShown.ReadOnly = True
        Me.txtShown.TabIndex = 16
        Me.txtShown.Text = ""
        '
        'txtPct
        '
        Me.txtPct.Enabled = False
        Me.txtPct.Location = New System.Drawing.Point(360, 256)
        Me.txtPct.Name = "txtPct"
        Me.txtPct.ReadOnly = True
        Me.txtPct.TabIndex = 17
        Me.txtPct.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(256, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Total Shown"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(368, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "% Right"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HallHelp.chm"
        '
        'txthelp
        '
        Me.txthelp.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txthelp.Location = New System.Drawing.Point(24, 320)
        Me.txthelp.Name = "txthelp"
        Me.txthelp.ReadOnly = True
        Me.txthelp.TabIndex = 20
        Me.txthelp.TabStop = False
        Me.txthelp.Text = "press f1 for help"
        '
        'frmEDIN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(552, 358)
        Me.Controls.Add(Me.txthelp)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPct)
        Me.Controls.Add(Me.txtShown)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWrong)
        Me.Controls.Add(Me.txtRight)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.txtScore)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.pctDuty)
        Me.Controls.Add(Me.pctLetter)
        Me.Controls.Add(Me.pctStandard)
        Me.Controls.Add(Me.pctCity)
        Me.Controls.Add(Me.btnShowMarks)
        Me.Controls.Add(Me.Label1)
        Me.HelpProvider1.SetHelpKeyword(Me, "General Information")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "GeneralInformation")
        Me.Name = "frmEDIN"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "EDIN"
        Me.ResumeLayout(False)

    End Sub

End Class
