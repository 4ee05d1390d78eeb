Imports HD_Studio_12

Public Class StartTests
    <Fact>
    Public Sub StartTakesSettingAndMakesTempFolders()
        UI.Run(Sub()
                   Dim Form = UI.Main()
                   Assert.Equal(FormBorderStyle.FixedSingle, Form.FormBorderStyle)
                   Assert.True(Form.TopMost)
                   ' Opacity is compared to three decimal places, so rounding in the form's stored
                   ' value does not fail the check.
                   Assert.Equal(0.6, Form.Opacity, 3)
                   ' Each kind's folder must exist as soon as the main window is up, and the kind
                   ' is passed as the message so a failure names the missing folder.
                   For Each Kind In {"Face", "Hair", "Ball", "Boot", "Boot-Perview", "Glove", "Truf"}
                       Assert.True(Directory.Exists(UI.TempPath(Kind)), Kind)
                   Next
               End Sub)
    End Sub
End Class

Public Class WindowSettingTests
    <Fact>
    Public Sub SaveWritesTagsAndMainWindowTakesThem()
        UI.Run(Sub()
                   Dim Form = UI.Main()
                   Try
                       ' An open tab's unpacked file, which a new window handle must not empty away.
                       Dim Kept = UI.TempPath("Ball", "File.Bin")
                       File.WriteAllBytes(Kept, New Byte(15) {})
                       Dim Setting As New WindowSetting()
                       Setting.Show()
                       Setting.chkSizable.Checked = True
                       Setting.chkTopMost.Checked = False
                       Setting.chkMaximized.Checked = False
                       Setting.chkShowInTaskbar.Checked = False
                       Setting.numTrans.Value = 80
                       ' PerformClick raises the button's Click handler, so saving runs as it
                       ' would from a click.
                       Setting.btnSave.PerformClick()
                       ' Mono rebuilds the window, and raises Load, from the message queue.
                       Application.DoEvents()
                       Assert.True(File.Exists(Kept))
                       Assert.False(Form.ShowInTaskbar)
                       ' Tags come in a fixed order with 1 or 0 for each flag; ControlBox and
                       ' Minimized stay 1 though the test never sets them, and Trans 80 is written
                       ' as 080.
                       Assert.Equal("[Sizable]1[ControlBox]1[Minimized]1[Maximized]0[TopMost]0[ShowInTaskbar]0[Trans]080", File.ReadAllText(Application.StartupPath & "\Setting.sys"))
                       Assert.Equal(FormBorderStyle.Sizable, Form.FormBorderStyle)
                       Assert.False(Form.TopMost)
                       ' The unchecked Maximized box, saved as [Maximized]0, turns off the
                       ' window's maximize box.
                       Assert.False(Form.MaximizeBox)
                       Assert.Equal(0.9, Form.Opacity, 3)
                   Finally
                       ' The start test reads the window as the start setting left it.
                       File.WriteAllText(Application.StartupPath & "\Setting.sys", UI.StartSetting)
                       ' The setting is read again after the rewrite so the open window takes back
                       ' the start values, not only the file.
                       MainForm.Manager.ReadSetting()
                   End Try
               End Sub)
    End Sub
End Class
