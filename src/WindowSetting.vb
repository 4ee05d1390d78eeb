''' <summary>
''' Edits Setting.sys, which Manager.ReadSetting reads: "[Tag]" and one digit (1 on, 0 off) for each
''' window option, and "[Trans]" with three digits from 000 to 090.
''' </summary>
Public Class WindowSetting

    Private Sub WindowSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkSizable.Checked = MainForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        chkControlBox.Checked = MainForm.ControlBox
        chkMinimized.Checked = MainForm.MinimizeBox
        chkMaximized.Checked = MainForm.MaximizeBox
        chkTopMost.Checked = MainForm.TopMost
        chkShowInTaskbar.Checked = MainForm.ShowInTaskbar
        ' ReadSetting sets the opacity to 0.1 plus the value divided by 100.
        numTrans.Value = Math.Max(0, Math.Min(90, Math.Round((MainForm.Opacity - 0.1) * 100)))
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        IO.File.WriteAllText(Application.StartupPath & "\Setting.sys", _
            "[Sizable]" & Digit(chkSizable) & "[ControlBox]" & Digit(chkControlBox) & _
            "[Minimized]" & Digit(chkMinimized) & "[Maximized]" & Digit(chkMaximized) & _
            "[TopMost]" & Digit(chkTopMost) & "[ShowInTaskbar]" & Digit(chkShowInTaskbar) & _
            "[Trans]" & CInt(numTrans.Value).ToString("000"))
        MainForm.Manager.ReadSetting()
        Me.Close()
    End Sub

    Private Function Digit(ByVal Box As CheckBox) As String
        Return If(Box.Checked, "1", "0")
    End Function
End Class
