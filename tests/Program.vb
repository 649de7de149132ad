Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports DX80_UCT

''' <summary>
''' The program as a user runs it: the gateway stand-in on /dev/ttyACM0 (stubs/gateway/start) and
''' the real frmMain, its My.Forms default instance, on one UI thread that every test uses.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Public ReadOnly UserData As String = Path.Combine(Path.GetTempPath(), "dx80-tests-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly gateway As Process
    Private host As Form
    Private ReadOnly ready As New ManualResetEventSlim
    Public Main As frmMain

    Private Shared Function FindRoot() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(d.FullName, "DX80UCT.slnx"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    Public Sub New()
        Directory.CreateDirectory(UserData)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", UserData)
        gateway = StartGateway()
        Dim t As New Thread(Sub()
                                host = New Form()
                                Dim h = host.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.Wait()
        Run(Sub()
                Main = Global.DX80_UCT.My.MyProject.Forms.frmMain
                Main.Show()
            End Sub)
        Pump(2000)
    End Sub

    ''' <summary>The frames the stand-in has received (hex, without their CRC).</summary>
    Public Shared ReadOnly Received As New List(Of String)

    Public Shared Function ReceivedSince(count As Integer) As List(Of String)
        SyncLock Received
            Return Received.Skip(count).ToList()
        End SyncLock
    End Function

    Public Shared Function ReceivedCount() As Integer
        SyncLock Received
            Return Received.Count
        End SyncLock
    End Function

    Public Shared Function StartGateway() As Process
        If File.Exists("/dev/ttyACM0") Then File.Delete("/dev/ttyACM0")
        Dim p As New Process With {.StartInfo = New ProcessStartInfo("bash", Path.Combine(Root, "stubs", "gateway", "start")) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler p.OutputDataReceived, Sub(s, e)
                                             If e.Data IsNot Nothing AndAlso e.Data.StartsWith("< ") Then
                                                 SyncLock Received
                                                     Received.Add(e.Data.Substring(2))
                                                 End SyncLock
                                             End If
                                         End Sub
        p.Start()
        p.BeginOutputReadLine()
        Dim until = DateTime.Now.AddSeconds(120)
        While Not File.Exists("/dev/ttyACM0") AndAlso DateTime.Now < until
            Thread.Sleep(200)
        End While
        Thread.Sleep(1500)
        Return p
    End Function

    ''' <summary>Runs on the UI thread and waits for it.</summary>
    Public Sub Run(a As Action)
        host.Invoke(a)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Return CType(host.Invoke(f), T)
    End Function

    ''' <summary>Starts on the UI thread without waiting, for actions that open a modal dialog.</summary>
    Public Sub Post(a As Action)
        host.BeginInvoke(a)
    End Sub

    ''' <summary>Lets the UI thread run for a while.</summary>
    Public Sub Pump(ms As Integer)
        Thread.Sleep(ms)
        Run(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Waits until an open form of type T shows, then runs act on it on the UI thread.</summary>
    Public Function OnDialog(Of T As Form)(act As Action(Of T), Optional seconds As Integer = 30, Optional typeName As String = Nothing) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            Dim f = Run(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso x.DialogResult = DialogResult.None AndAlso (typeName Is Nothing OrElse x.GetType().Name = typeName)))
            If f IsNot Nothing Then
                Run(Sub() act(f))
                Return True
            End If
            Thread.Sleep(100)
        End While
        Return False
    End Function

    ''' <summary>Answers a message box (MsgBox) and returns its text.</summary>
    Public Function OnMessageBox(result As DialogResult, Optional seconds As Integer = 30) As String
        Dim text As String = Nothing
        Dim found = OnDialog(Of Form)(Sub(f)
                                          text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                          f.DialogResult = result
                                      End Sub, seconds, "MessageBoxForm")
        Assert.True(found, "no message box")
        Return text
    End Function

    ''' <summary>Waits until cond holds on the UI thread.</summary>
    Public Function WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 60) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            If Run(cond) Then Return True
            Thread.Sleep(100)
        End While
        Return False
    End Function

    ''' <summary>Clicks a control as the user does: a HighlightButton through its label.</summary>
    Public Shared Sub Click(c As Control)
        If TypeOf c Is HighlightButton Then c = CType(c, HighlightButton).lblText
        If TypeOf c Is Button Then
            CType(c, Button).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        End If
    End Sub

    Public Shared Function Find(parent As Control, name As String) As Control
        Return parent.Controls.Find(name, True).FirstOrDefault()
    End Function

    Public Shared Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>The visible page of frmMain's page table.</summary>
    Public Function ShowPage(index As Integer) As Control
        Return Run(Function()
                       If Main.pnlErr.Visible Then Click(Main.btnErr)
                       Click(Main.subMenuTbl.GetControlFromPosition(0, index))
                       Return Main.controlTbl.Controls(index)
                   End Function)
    End Function

    ''' <summary>Sends a frame (without its CRC) through the program's own port and returns the reply.</summary>
    Public Function Send(hex As String) As DX80_UCT.Message
        Return Run(Function() Main.txrx(Main.appendCRC(hex), 10))
    End Function

    Public Sub WriteRegister(address As Integer, value As Integer)
        Assert.True(Send("0106" & address.ToString("X4") & value.ToString("X4")).isValid)
    End Sub

    Public Function ReadRegister(address As Integer) As Integer
        Dim m = Send("0103" & address.ToString("X4") & "0001")
        Assert.True(m.isValid)
        Return Convert.ToInt32(m.rxMessage.Substring(6, 4), 16)
    End Function

    ''' <summary>Shows a page of device config (1) or system parameters (3) through its own sub-menu.</summary>
    Public Function ShowSubPage(menuPage As Integer, index As Integer) As Control
        Dim menu = ShowPage(menuPage)
        Return Run(Function()
                       Dim tbl = CType(Find(menu, "rwMapsMenuTbl"), TableLayoutPanel)
                       Click(tbl.GetControlFromPosition(index, 0))
                       Return Find(menu, "rwTable").Controls(index)
                   End Function)
    End Function

    ''' <summary>Clicks a page button, answers the warning dialog if one opens, and waits for the page.</summary>
    Public Sub ClickAndAnswer(page As Control, button As Control, Optional ok As Boolean? = Nothing)
        Run(Sub() If Main.pnlErr.Visible Then Click(Main.btnErr))
        Post(Sub() Click(button))
        If ok.HasValue Then
            Assert.True(OnDialog(Of warning)(Sub(w) w.DialogResult = If(ok.Value, DialogResult.OK, DialogResult.Cancel)))
        End If
        Assert.True(WaitFor(Function() page.Enabled OrElse Main.pnlErr.Visible, 300), "still busy; open: " & String.Join(";", Run(Function() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.GetType().Name & ":" & f.Text).ToArray())) & " err: " & Run(Function() Main.lblCommsErr.Text) & " last: " & String.Join(",", ReceivedSince(Math.Max(0, ReceivedCount() - 3))))
        Pump(100)
    End Sub

    ''' <summary>An EEPROM byte of a device (64 = gateway), read through the program's own readDeviceEEPROM.</summary>
    Public Function ReadEEPROM(device As String, bank As String, address As String) As Integer
        Dim m = Run(Function() Main.readDeviceEEPROM(Main.appendCRC("0142" & device & "04" & bank & address), 100))
        Return Convert.ToInt32(m.rxMessage.Substring(14, 2), 16)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not gateway.HasExited Then Process.Start("kill", "-TERM " & gateway.Id).WaitForExit()
        Catch
        End Try
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
