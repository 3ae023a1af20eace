<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSetup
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
        Me.LbxSites = New System.Windows.Forms.ListBox
        Me.LblAddress = New System.Windows.Forms.Label
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.LblTimeToShow = New System.Windows.Forms.Label
        Me.NudTimeToShow = New System.Windows.Forms.NumericUpDown
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        CType(Me.NudTimeToShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LbxSites
        '
        Me.LbxSites.Location = New System.Drawing.Point(12, 12)
        Me.LbxSites.Name = "LbxSites"
        Me.LbxSites.Size = New System.Drawing.Size(336, 134)
        Me.LbxSites.TabIndex = 0
        '
        'LblAddress
        '
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Location = New System.Drawing.Point(12, 155)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(71, 13)
        Me.LblAddress.TabIndex = 1
        Me.LblAddress.Text = "Web address"
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(90, 152)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(258, 20)
        Me.TxtAddress.TabIndex = 2
        '
        'LblTimeToShow
        '
        Me.LblTimeToShow.AutoSize = True
        Me.LblTimeToShow.Location = New System.Drawing.Point(12, 183)
        Me.LblTimeToShow.Name = "LblTimeToShow"
        Me.LblTimeToShow.Size = New System.Drawing.Size(49, 13)
        Me.LblTimeToShow.TabIndex = 3
        Me.LblTimeToShow.Text = "Seconds"
        '
        'NudTimeToShow
        '
        Me.NudTimeToShow.Location = New System.Drawing.Point(90, 180)
        Me.NudTimeToShow.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.NudTimeToShow.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NudTimeToShow.Name = "NudTimeToShow"
        Me.NudTimeToShow.Size = New System.Drawing.Size(70, 20)
        Me.NudTimeToShow.TabIndex = 4
        Me.NudTimeToShow.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(273, 178)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(75, 23)
        Me.BtnAdd.TabIndex = 5
        Me.BtnAdd.Text = "Add"
        '
        'BtnRemove
        '
        Me.BtnRemove.Location = New System.Drawing.Point(12, 214)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(75, 23)
        Me.BtnRemove.TabIndex = 6
        Me.BtnRemove.Text = "Remove"
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(273, 214)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 23)
        Me.BtnClose.TabIndex = 7
        Me.BtnClose.Text = "Close"
        '
        'FrmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 249)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnRemove)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.NudTimeToShow)
        Me.Controls.Add(Me.LblTimeToShow)
        Me.Controls.Add(Me.TxtAddress)
        Me.Controls.Add(Me.LblAddress)
        Me.Controls.Add(Me.LbxSites)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmSetup"
        Me.Text = "AutoBrowse Setup"
        CType(Me.NudTimeToShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LbxSites As System.Windows.Forms.ListBox
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents LblTimeToShow As System.Windows.Forms.Label
    Friend WithEvents NudTimeToShow As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnRemove As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
