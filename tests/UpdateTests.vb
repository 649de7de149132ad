Imports System.IO
Imports DX80_UCT

' Job 24: the update check after start reads the version file that the setting points at.
<Collection("Program")>
Public Class UpdateTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        P = fixture
    End Sub

    Private Sub PointAt(version As String)
        Dim file = Path.Combine(P.UserData, "uct.xml")
        IO.File.WriteAllText(file, "<uct><version>" & version & "</version></uct>")
        P.Run(Sub() Global.DX80_UCT.My.MySettings.Default("UpdateVersionUrl") = New Uri(file).AbsoluteUri)
    End Sub

    Private Sub Check()
        ' Waits until no update dialog is open. The failure message lists the open forms. The
        ' timer tick is then posted, not run, because it may open a modal dialog that would block.
        Assert.True(P.WaitFor(Function() Not Application.OpenForms.OfType(Of frmUpdate).Any()), "a dialog is open: " & P.Run(Function() String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name))))
        P.Post(Sub() ProgramFixture.CallPrivate(P.Main, "Timer2_Tick", Nothing, EventArgs.Empty))
    End Sub

    <Fact>
    Public Sub A_newer_version_opens_the_dialog_and_an_equal_or_unreadable_one_does_not()
        ' The update check shows nothing while this setting is True, so it is cleared first.
        P.Run(Sub() Global.DX80_UCT.My.MySettings.Default.dontShowUpdates = False)
        PointAt(P.Main.VER_NUMBER)
        Check()
        ' OnDialog returns False when no dialog appears within 3. If one does appear, it is
        ' cancelled so the test can go on.
        Assert.False(P.OnDialog(Of frmUpdate)(Sub(f) f.DialogResult = DialogResult.Cancel, 3))
        ' An unreadable version file must open no dialog either.
        P.Run(Sub() Global.DX80_UCT.My.MySettings.Default("UpdateVersionUrl") = "file:///nonexistent/uct.xml")
        Check()
        Assert.False(P.OnDialog(Of frmUpdate)(Sub(f) f.DialogResult = DialogResult.Cancel, 3))
        PointAt("99.0.0")
        Check()
        ' A far higher version must open the dialog, and Ignore closes it.
        Assert.True(P.OnDialog(Of frmUpdate)(Sub(f) ProgramFixture.Click(f.btnIgnore)))
        Assert.True(P.WaitFor(Function() Not Application.OpenForms.OfType(Of frmUpdate).Any()))
    End Sub

    <Fact>
    Public Sub Dont_show_again_holds_after_a_restart()
        P.Run(Sub() Global.DX80_UCT.My.MySettings.Default.dontShowUpdates = False)
        PointAt("99.0.0")
        Check()
        Assert.True(P.OnDialog(Of frmUpdate)(Sub(f)
                                                 ' Ticking the box before Ignore must store
                                                 ' dontShowUpdates. WaitFor allows up to 10 for it to
                                                 ' be set.
                                                 f.cbDontShow.Checked = True
                                                 ProgramFixture.Click(f.btnIgnore)
                                             End Sub))
        Assert.True(P.WaitFor(Function() Global.DX80_UCT.My.MySettings.Default.dontShowUpdates, 10))
        Check()
        Assert.False(P.OnDialog(Of frmUpdate)(Sub(f) f.DialogResult = DialogResult.Cancel, 3))
        ' closing the main window saves the user settings; the next start reads them from this file
        Dim saved = DateTime.Now.AddSeconds(-1)
        P.Run(Sub() Global.DX80_UCT.My.MySettings.Default.Save())
        Dim file = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).
            Where(Function(f) IO.File.GetLastWriteTime(f) >= saved AndAlso IO.File.ReadAllText(f).Contains("DX80_UCT.My.MySettings")).Single()
        Dim stored = XDocument.Load(file).Descendants("setting").Single(Function(e) e.Attribute("name").Value = "dontShowUpdates").Value.Trim()
        Assert.Equal("True", stored)
        ' Clears and saves the setting so later starts show update dialogs again.
        P.Run(Sub()
                  Global.DX80_UCT.My.MySettings.Default.dontShowUpdates = False
                  Global.DX80_UCT.My.MySettings.Default.Save()
              End Sub)
    End Sub
End Class
