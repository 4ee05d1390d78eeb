<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WindowSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkSizable = New System.Windows.Forms.CheckBox()
        Me.chkControlBox = New System.Windows.Forms.CheckBox()
        Me.chkMinimized = New System.Windows.Forms.CheckBox()
        Me.chkMaximized = New System.Windows.Forms.CheckBox()
        Me.chkTopMost = New System.Windows.Forms.CheckBox()
        Me.chkShowInTaskbar = New System.Windows.Forms.CheckBox()
        Me.lblTrans = New System.Windows.Forms.Label()
        Me.numTrans = New System.Windows.Forms.NumericUpDown()
        Me.btnSave = New System.Windows.Forms.Button()
        CType(Me.numTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkSizable
        '
        Me.chkSizable.Location = New System.Drawing.Point(12, 12)
        Me.chkSizable.Name = "chkSizable"
        Me.chkSizable.Size = New System.Drawing.Size(200, 20)
        Me.chkSizable.Text = "Sizable Border"
        '
        'chkControlBox
        '
        Me.chkControlBox.Location = New System.Drawing.Point(12, 36)
        Me.chkControlBox.Name = "chkControlBox"
        Me.chkControlBox.Size = New System.Drawing.Size(200, 20)
        Me.chkControlBox.Text = "Control Box"
        '
        'chkMinimized
        '
        Me.chkMinimized.Location = New System.Drawing.Point(12, 60)
        Me.chkMinimized.Name = "chkMinimized"
        Me.chkMinimized.Size = New System.Drawing.Size(200, 20)
        Me.chkMinimized.Text = "Minimize Box"
        '
        'chkMaximized
        '
        Me.chkMaximized.Location = New System.Drawing.Point(12, 84)
        Me.chkMaximized.Name = "chkMaximized"
        Me.chkMaximized.Size = New System.Drawing.Size(200, 20)
        Me.chkMaximized.Text = "Maximize Box"
        '
        'chkTopMost
        '
        Me.chkTopMost.Location = New System.Drawing.Point(12, 108)
        Me.chkTopMost.Name = "chkTopMost"
        Me.chkTopMost.Size = New System.Drawing.Size(200, 20)
        Me.chkTopMost.Text = "Top Most"
        '
        'chkShowInTaskbar
        '
        Me.chkShowInTaskbar.Location = New System.Drawing.Point(12, 132)
        Me.chkShowInTaskbar.Name = "chkShowInTaskbar"
        Me.chkShowInTaskbar.Size = New System.Drawing.Size(200, 20)
        Me.chkShowInTaskbar.Text = "Show In Taskbar"
        '
        'lblTrans
        '
        Me.lblTrans.Location = New System.Drawing.Point(12, 160)
        Me.lblTrans.Name = "lblTrans"
        Me.lblTrans.Size = New System.Drawing.Size(130, 20)
        Me.lblTrans.Text = "Transparency (0 - 90)"
        '
        'numTrans
        '
        Me.numTrans.Location = New System.Drawing.Point(148, 158)
        Me.numTrans.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numTrans.Name = "numTrans"
        Me.numTrans.Size = New System.Drawing.Size(64, 20)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(137, 190)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.Text = "Save"
        '
        'WindowSetting
        '
        Me.AcceptButton = Me.btnSave
        Me.ClientSize = New System.Drawing.Size(224, 225)
        Me.Controls.Add(Me.chkSizable)
        Me.Controls.Add(Me.chkControlBox)
        Me.Controls.Add(Me.chkMinimized)
        Me.Controls.Add(Me.chkMaximized)
        Me.Controls.Add(Me.chkTopMost)
        Me.Controls.Add(Me.chkShowInTaskbar)
        Me.Controls.Add(Me.lblTrans)
        Me.Controls.Add(Me.numTrans)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WindowSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Window Setting"
        CType(Me.numTrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkSizable As System.Windows.Forms.CheckBox
    Friend WithEvents chkControlBox As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinimized As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaximized As System.Windows.Forms.CheckBox
    Friend WithEvents chkTopMost As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowInTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents lblTrans As System.Windows.Forms.Label
    Friend WithEvents numTrans As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
