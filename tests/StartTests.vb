''' <summary>
''' Checks a first start on a clean profile: it writes the settings file ePlay.dll, comes up as the
''' free edition with auto upload greyed out and no Developer tab, and a toggled auto-download
''' setting survives a restart.
''' </summary>
Public Class StartTests
    <Test>
    Public Sub FirstRunWritesFreeEditionSettingsThatTheNextStartReads()
        Dim Form As ePlay = Start()
        Assert.True(File.Exists(Profile & "ePlay.dll"))
        Assert.AreNotEqual("PRO EDITION", Form.lblRted.Text)
        Assert.False(Form.AutoUploadDataToolStripMenuItem.Enabled)
        Assert.True(Form.AutoDownloadDataToolStripMenuItem.Checked)
        Assert.Contains(Form.tabMovs, Form.tabs.TabPages)
        Assert.False(Form.tabs.TabPages.Contains(Form.tabDev))
        Form.AutoDownloadDataToolStripMenuItem.PerformClick()
        Form.Close()

        Form = Start(False)
        Assert.False(Form.AutoDownloadDataToolStripMenuItem.Checked)
        Assert.False(Form.ShowLogoToolStripMenuItem.Enabled)
        Form.Close()
    End Sub
End Class
