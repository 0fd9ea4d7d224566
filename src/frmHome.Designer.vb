<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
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
    Friend WithEvents btnBGHM As System.Windows.Forms.Button
    Friend WithEvents btnEDIN As System.Windows.Forms.Button
    Friend WithEvents btnLOND As System.Windows.Forms.Button
    Friend WithEvents btnSHFD As System.Windows.Forms.Button
    Friend WithEvents btnFileTest As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnBGHM = New System.Windows.Forms.Button
        Me.btnEDIN = New System.Windows.Forms.Button
        Me.btnLOND = New System.Windows.Forms.Button
        Me.btnSHFD = New System.Windows.Forms.Button
        Me.btnFileTest = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnBGHM
        '
        Me.btnBGHM.Location = New System.Drawing.Point(24, 24)
        Me.btnBGHM.Name = "btnBGHM"
        Me.btnBGHM.Size = New System.Drawing.Size(120, 23)
        Me.btnBGHM.TabIndex = 0
        Me.btnBGHM.Text = "Birmingham"
        '
        'btnEDIN
        '
        Me.btnEDIN.Location = New System.Drawing.Point(24, 56)
        Me.btnEDIN.Name = "btnEDIN"
        Me.btnEDIN.Size = New System.Drawing.Size(120, 23)
        Me.btnEDIN.TabIndex = 1
        Me.btnEDIN.Text = "Edinburgh"
        '
        'btnLOND
        '
        Me.btnLOND.Location = New System.Drawing.Point(24, 88)
        Me.btnLOND.Name = "btnLOND"
        Me.btnLOND.Size = New System.Drawing.Size(120, 23)
        Me.btnLOND.TabIndex = 2
        Me.btnLOND.Text = "London"
        '
        'btnSHFD
        '
        Me.btnSHFD.Location = New System.Drawing.Point(24, 120)
        Me.btnSHFD.Name = "btnSHFD"
        Me.btnSHFD.Size = New System.Drawing.Size(120, 23)
        Me.btnSHFD.TabIndex = 3
        Me.btnSHFD.Text = "Sheffield"
        '
        'btnFileTest
        '
        Me.btnFileTest.Location = New System.Drawing.Point(24, 168)
        Me.btnFileTest.Name = "btnFileTest"
        Me.btnFileTest.Size = New System.Drawing.Size(120, 23)
        Me.btnFileTest.TabIndex = 4
        Me.btnFileTest.Text = "File Test"
        '
        'frmHome
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(168, 216)
        Me.Controls.Add(Me.btnFileTest)
        Me.Controls.Add(Me.btnSHFD)
        Me.Controls.Add(Me.btnLOND)
        Me.Controls.Add(Me.btnEDIN)
        Me.Controls.Add(Me.btnBGHM)
        Me.Name = "frmHome"
        Me.Text = "Hallmarks"
        Me.ResumeLayout(False)

    End Sub

End Class
