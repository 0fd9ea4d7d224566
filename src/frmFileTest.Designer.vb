<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileTest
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
    Friend WithEvents pctCity As System.Windows.Forms.PictureBox
    Friend WithEvents pctStandard As System.Windows.Forms.PictureBox
    Friend WithEvents pctLetter As System.Windows.Forms.PictureBox
    Friend WithEvents pctDuty As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pctCity = New System.Windows.Forms.PictureBox
        Me.pctStandard = New System.Windows.Forms.PictureBox
        Me.pctLetter = New System.Windows.Forms.PictureBox
        Me.pctDuty = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'pctCity
        '
        Me.pctCity.Location = New System.Drawing.Point(8, 32)
        Me.pctCity.Name = "pctCity"
        Me.pctCity.TabIndex = 0
        Me.pctCity.TabStop = False
        '
        'pctStandard
        '
        Me.pctStandard.Location = New System.Drawing.Point(128, 32)
        Me.pctStandard.Name = "pctStandard"
        Me.pctStandard.TabIndex = 1
        Me.pctStandard.TabStop = False
        '
        'pctLetter
        '
        Me.pctLetter.Location = New System.Drawing.Point(248, 32)
        Me.pctLetter.Name = "pctLetter"
        Me.pctLetter.TabIndex = 2
        Me.pctLetter.TabStop = False
        '
        'pctDuty
        '
        Me.pctDuty.Location = New System.Drawing.Point(368, 32)
        Me.pctDuty.Name = "pctDuty"
        Me.pctDuty.TabIndex = 3
        Me.pctDuty.TabStop = False
        '
        'frmFileTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 366)
        Me.Controls.Add(Me.pctDuty)
        Me.Controls.Add(Me.pctLetter)
        Me.Controls.Add(Me.pctStandard)
        Me.Controls.Add(Me.pctCity)
        Me.Name = "frmFileTest"
        Me.Text = "frmFileTest"
        Me.ResumeLayout(False)

    End Sub

End Class
