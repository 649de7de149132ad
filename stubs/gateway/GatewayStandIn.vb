' Stand-in for the gateway device, which is not rebuilt: it holds the device end of a
' pseudo-terminal and answers the program's Modbus RTU frames from the state it keeps (holding
' registers, EEPROM, I/O links, master maps). Its starting contents come from gateway.dat; what
' a device measures (site survey counts) is computed as it runs.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text

Public Module GatewayStandIn
    Private ReadOnly Regs(57 * 16 - 1) As Integer
    Private ReadOnly EE As New Dictionary(Of String, Integer)
    Private ReadOnly Links As New Dictionary(Of Integer, Integer)
    Private ReadOnly Maps As New Dictionary(Of Integer, Byte())
    Private ReadOnly Ecm As New Dictionary(Of String, Integer)
    Private Pending42 As Byte()
    Private NetworkID As Integer
    Private MasterDelay As Integer
    Private SurveyNode As Integer
    Private SurveyCounts(3) As Integer
    Private SurveyRandom As Random

    Public Sub Main(args As String())
        Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "gateway.dat"))
        Using port As New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Dim buf As New List(Of Byte)
            Dim chunk(255) As Byte
            Console.WriteLine("gateway stand-in on " & args(0))
            Do
                Dim n = port.Read(chunk, 0, chunk.Length)
                If n <= 0 Then Threading.Thread.Sleep(10) : Continue Do
                buf.AddRange(chunk.Take(n))
                Dim frame = TakeFrame(buf)
                While frame IsNot Nothing
                    Console.WriteLine("< " & BitConverter.ToString(frame).Replace("-", ""))
                    Dim answered As List(Of Byte)
                    Try
                        answered = Answer(frame)
                    Catch ex As Exception
                        ' a request it cannot take: a "server device failure" exception reply
                        answered = Reply(frame(0), frame(1) Or &H80, 4)
                    End Try
                    If answered IsNot Nothing Then
                        Dim bytes = WithCrc(answered)
                        port.Write(bytes, 0, bytes.Length)
                        port.Flush()
                    End If
                    frame = TakeFrame(buf)
                End While
                If buf.Count > 512 Then buf.Clear()
            Loop
        End Using
    End Sub

    Private Sub Load(file As String)
        For Each raw In IO.File.ReadAllLines(file)
            Dim line = raw.Trim
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim p = line.Split(New Char() {" "c}, 5, StringSplitOptions.RemoveEmptyEntries)
            If p(0) = "node" Then
                Regs(CInt(p(1)) * 16 + 7) = &H80
            ElseIf p(0) = "io" Then
                Dim dev = Convert.ToInt32(p(1), 16)
                For pp = Convert.ToInt32(p(2), 16) To Convert.ToInt32(p(3), 16)
                    EE(EEKey(dev, 0, pp * 256 + 1)) = 1
                    EE(EEKey(dev, 0, pp * 256 + &H10)) = CInt(p(4))
                Next
            ElseIf p(0) = "ee" Then
                Dim addr = Convert.ToInt32(p(3), 16)
                Dim values As IEnumerable(Of Integer)
                If p(4).StartsWith("""") Then
                    values = p(4).Trim(""""c).Select(Function(c) AscW(c))
                Else
                    values = p(4).Split(" "c).Select(Function(h) Convert.ToInt32(h, 16))
                End If
                For Each v In values
                    EE(EEKey(Convert.ToInt32(p(1), 16), Convert.ToInt32(p(2), 16), addr)) = v
                    addr += 1
                Next
            End If
        Next
    End Sub

    Private Function EEKey(dev As Integer, bank As Integer, addr As Integer) As String
        Return dev & "/" & bank & "/" & addr
    End Function

    Private Function SlaveID() As Integer
        Dim id As Integer = 1
        EE.TryGetValue(EEKey(&H64, 1, &H100), id)
        Return id
    End Function

    ''' <summary>CRC-16/Modbus: init FFFF, polynomial A001.</summary>
    Public Function Crc(b As IList(Of Byte), start As Integer, len As Integer) As Integer
        Dim c As Integer = &HFFFF
        For i = start To start + len - 1
            c = c Xor b(i)
            For k = 1 To 8
                c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function

    Private Function WithCrc(b As List(Of Byte)) As Byte()
        Dim c = Crc(b, 0, b.Count)
        b.Add(CByte(c And &HFF))
        b.Add(CByte(c >> 8))
        Return b.ToArray
    End Function

    ''' <summary>The length with CRC of a request of function fn, 0 when it is not known.</summary>
    Private Function RequestLength(buf As List(Of Byte), s As Integer) As Integer
        Select Case buf(s + 1)
            Case &H3, &H6, &H64 : Return 8
            Case &H10 : Return If(buf.Count > s + 6, 9 + buf(s + 6), Integer.MaxValue)
            Case &H41 : Return 10
            Case &H42 : Return 9
            Case &H46, &H67, &H68 : Return 5
            Case &H65 : Return 6
            Case &H66 : Return 14
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>The first frame in the buffer whose CRC checks, with what came before it dropped.</summary>
    Private Function TakeFrame(buf As List(Of Byte)) As Byte()
        For s = 0 To buf.Count - 4
            Dim known = RequestLength(buf, s)
            For e = s + 4 To buf.Count
                If known > 0 AndAlso e - s <> known Then Continue For
                Dim c = Crc(buf, s, e - s - 2)
                If buf(e - 2) = (c And &HFF) AndAlso buf(e - 1) = (c >> 8) Then
                    Dim f = buf.Skip(s).Take(e - s - 2).ToArray
                    buf.RemoveRange(0, e)
                    Return f
                End If
            Next
        Next
        Return Nothing
    End Function

    Private Function W(b As Byte(), i As Integer) As Integer
        Return b(i) * 256 + b(i + 1)
    End Function

    Private Function Reply(ParamArray b As Integer()) As List(Of Byte)
        Return b.Select(Function(x) CByte(x And &HFF)).ToList
    End Function

    Private Function Answer(f As Byte()) As List(Of Byte)
        ' A frame to address 0 is ignored here, whereas under Modbus a device carries out a
        ' broadcast write without replying.
        If f(0) <> SlaveID() Then Return Nothing
        Dim id = f(0)
        Select Case f(1)
            Case &H3
                Dim a = W(f, 2), n = W(f, 4)
                ' n is not capped here, whereas the Modbus standard allows 1 to 125 registers per
                ' read and answers any other count with exception code 3.
                If a + n > Regs.Length OrElse n < 1 Then Return Reply(id, &H83, 2)
                Dim r = Reply(id, 3, n * 2)
                For i = a To a + n - 1
                    Dim v = ReadRegister(i)
                    r.Add(CByte(v >> 8)) : r.Add(CByte(v And &HFF))
                Next
                Return r
            Case &H6
                Dim a = W(f, 2)
                If a >= Regs.Length Then Return Reply(id, &H86, 2)
                WriteRegister(a, W(f, 4))
                Return f.ToList
            Case &H10
                Dim a = W(f, 2), n = W(f, 4)
                ' Neither the byte count in f(6) nor the Modbus limit of 1 to 123 registers is
                ' checked here, though the standard answers either fault with exception code 3.
                If a + n > Regs.Length Then Return Reply(id, &H90, 2)
                For i = 0 To n - 1
                    WriteRegister(a + i, W(f, 7 + i * 2))
                Next
                Return Reply(id, &H10, a >> 8, a, n >> 8, n)
            Case &H41
                EE(EEKey(f(2), f(4), W(f, 5))) = f(7)
                Return f.ToList
            Case &H42
                Pending42 = f
                Return f.ToList
            Case &H46
                If Pending42 Is Nothing Then Return Reply(id, &HC6, 4)
                Dim v As Integer = 0
                EE.TryGetValue(EEKey(Pending42(2), Pending42(4), W(Pending42, 5)), v)
                Return Reply(id, &H46, Pending42(2), 4, Pending42(4), Pending42(5), Pending42(6), v)
            Case &H64
                Links(f(2) * 256 + f(3)) = W(f, 4)
                Return f.ToList
            Case &H65
                Dim v As Integer = 0
                Links.TryGetValue(f(2) * 256 + f(3), v)
                Return Reply(id, &H65, f(2), f(3), v >> 8, v)
            Case &H66
                ' A map that reads from the gateway's own slave ID is refused.
                If f(2) < 1 OrElse f(2) > 64 OrElse (W(f, 3) <> 0 AndAlso f(7) = id) Then Return Reply(id, &HE6, 3)
                Maps(f(2)) = f.Skip(2).Take(10).ToArray
                Return f.ToList
            Case &H67
                If f(2) < 1 OrElse f(2) > 64 Then Return Reply(id, &HE7, 2)
                Dim m As Byte() = Nothing
                If Not Maps.TryGetValue(f(2), m) Then m = New Byte() {f(2), 0, 0, 0, 0, 0, 0, 0, 0, 0}
                Dim r = Reply(id, &H67)
                r.AddRange(m)
                Return r
            Case &H68
                MasterDelay = f(2)
                Return f.ToList
            Case Else
                Return Reply(id, f(1) Or &H80, 1)
        End Select
    End Function

    Private Function ReadRegister(i As Integer) As Integer
        If SurveyNode > 0 AndAlso (i = 6 OrElse i = 7) Then
            ' Each read of the survey registers counts 20 more packets to the surveyed node.
            For k = 1 To 20
                Dim x = SurveyRandom.Next(100)
                SurveyCounts(If(x < 70, 0, If(x < 85, 1, If(x < 95, 2, 3)))) += 1
            Next
            Dim total = SurveyCounts.Sum
            Dim pct = SurveyCounts.Select(Function(c) c * 100 \ total).ToArray
            Regs(6) = pct(2) * 256 + pct(3)
            Regs(7) = pct(0) * 256 + pct(1)
        End If
        Return Regs(i)
    End Function

    Private Sub WriteRegister(a As Integer, v As Integer)
        Regs(a) = v
        If a Mod 16 <> 14 Then Return
        Dim dev = a \ 16
        Dim cc = v >> 8
        If (cc And &H80) <> 0 AndAlso v <> &HB321 AndAlso v <> &H9321 Then
            ' extended control message: CC = 8x (set) or Ax (get) for I/O x, PP = parameter
            Dim key = dev & "/" & (cc And &H1F) & "/" & (v And &HFF)
            If (cc And &H20) <> 0 Then
                Dim stored As Integer = 0
                Ecm.TryGetValue(key, stored)
                Regs(dev * 16 + 15) = stored
            Else
                Ecm(key) = Regs(dev * 16 + 15)
            End If
        ElseIf v = &HB321 Then
            Regs(15) = NetworkID
        ElseIf v = &H9321 Then
            NetworkID = Regs(15)
        ElseIf cc = &H20 Then
            SurveyNode = v And &HFF
            SurveyCounts = New Integer(3) {}
            SurveyRandom = New Random(SurveyNode)
            If SurveyNode = 0 Then Regs(6) = 0 : Regs(7) = 0
        ElseIf v = &H700 Then
            Links.Clear()
        End If
        ' register 6 shows the last command word
        Regs(dev * 16 + 6) = v
    End Sub
End Module
