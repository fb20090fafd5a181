''' <summary>
''' Saves the settings window's controls to a file and loads them back into a fresh window. The file
''' alternates a control name line and a value line, so each value is read at the name's index plus
''' one.
''' </summary>
<TestFixture>
Public Class SettingsTests
    Inherits Portal

    <Test>
    Public Sub ControlsInGroupBoxesAreSavedAndLoaded()
        Dim saved As New frmSettings
        saved.settStartLink.Checked = True
        saved.settLockedBookmarks.Checked = True
        saved.settOpacity.Text = "60"
        ' Controls inside group boxes are saved too, and an unchecked box is written as "0".
        SaveSettings(saved, "myLink.conf")
        Dim conf As String() = ReadConf("myLink.conf")
        Assert.AreEqual("1", conf(Array.IndexOf(conf, "settStartLink") + 1))
        Assert.AreEqual("0", conf(Array.IndexOf(conf, "settStartBookmarks") + 1))
        Assert.AreEqual("60", conf(Array.IndexOf(conf, "settOpacity") + 1))
        Dim loaded As New frmSettings
        LoadSettings(loaded, "myLink.conf")
        Assert.IsTrue(loaded.settStartLink.Checked And loaded.settLockedBookmarks.Checked)
        Assert.IsFalse(loaded.settStartBookmarks.Checked)
        Assert.AreEqual("60", loaded.settOpacity.Text)
    End Sub

    <Test>
    Public Sub LoadSkipsUnknownNamesKeepsEmptyValuesAndChecksOnlyOnALeadingOne()
        ' The unknown name is skipped and TIP still loads. An empty opacity value leaves the box
        ' at "100". "10" checks its box because it starts with 1, while "True" and "01" clear
        ' their boxes, even one checked beforehand.
        WriteConf("myLink.conf", "settNoSuchControl", "1", "settOpacity", "", "TIP", "tip",
                  "settStartLink", "10", "settAlwaysonTop", "True", "settRememberPosition", "01")
        Dim frm As New frmSettings
        frm.settRememberPosition.Checked = True
        LoadSettings(frm, "myLink.conf")
        Assert.AreEqual("100", frm.settOpacity.Text)
        Assert.AreEqual("tip", frm.TIP.Text)
        Assert.IsTrue(frm.settStartLink.Checked)
        Assert.IsFalse(frm.settAlwaysonTop.Checked Or frm.settRememberPosition.Checked)
    End Sub

    <Test>
    Public Sub LoadReportsAnUnreadableOrCutFile()
        Dim frm As New frmSettings
        Dim missing As Exception = Assert.Throws(Of Exception)(Sub() LoadSettings(frm, "missing.conf"))
        Assert.AreEqual("File - missing.conf cannot be opened for reading!", missing.Message)
        ' The file ends on a name with no value line. Loading fails with a message about the cut,
        ' and the opacity read before it stays applied.
        WriteConf("myLink.conf", "settOpacity", "50", "settStartLink")
        Dim cut As Exception = Assert.Throws(Of Exception)(Sub() LoadSettings(frm, "myLink.conf"))
        Assert.AreEqual("Error - Cannot read another line from file ", cut.Message)
        Assert.AreEqual("50", frm.settOpacity.Text)
    End Sub

End Class
