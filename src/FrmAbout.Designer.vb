<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.PBxWelriNor = New System.Windows.Forms.PictureBox
        Me.LblVersion = New System.Windows.Forms.Label
        Me.LlblWelriNor = New System.Windows.Forms.LinkLabel
        CType(Me.PBxWelriNor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBxWelriNor
        '
        Me.PBxWelriNor.ErrorImage = Nothing
        Me.PBxWelriNor.Image = CType(resources.GetObject("PBxWelriNor.Image"), System.Drawing.Image)
        Me.PBxWelriNor.InitialImage = Nothing
        Me.PBxWelriNor.Location = New System.Drawing.Point(1, -1)
        Me.PBxWelriNor.Name = "PBxWelriNor"
        Me.PBxWelriNor.Size = New System.Drawing.Size(227, 68)
        Me.PBxWelriNor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBxWelriNor.TabIndex = 1
        Me.PBxWelriNor.TabStop = False
        '
        'LblVersion
        '
        Me.LblVersion.Location = New System.Drawing.Point(7, 70)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(215, 13)
        Me.LblVersion.TabIndex = 2
        Me.LblVersion.Text = "Version Info"
        Me.LblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LlblWelriNor
        '
        Me.LlblWelriNor.AutoSize = True
        Me.LlblWelriNor.Location = New System.Drawing.Point(67, 86)
        Me.LlblWelriNor.Name = "LlblWelriNor"
        Me.LlblWelriNor.Size = New System.Drawing.Size(94, 13)
        Me.LlblWelriNor.TabIndex = 3
        Me.LlblWelriNor.TabStop = True
        Me.LlblWelriNor.Text = "www.welrinor.com"
        '
        'FrmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(228, 106)
        Me.Controls.Add(Me.LlblWelriNor)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.PBxWelriNor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAbout"
        Me.Text = "About AutoBrowse"
        CType(Me.PBxWelriNor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBxWelriNor As System.Windows.Forms.PictureBox
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents LlblWelriNor As System.Windows.Forms.LinkLabel
End Class
