Imports System.Drawing
Imports System.Drawing.Text
Imports System.Runtime.InteropServices


Module DroidFont

    Private _pfc As System.Drawing.Text.PrivateFontCollection = Nothing

    ''' <summary>
    ''' Gets the Droid Sans font.
    ''' </summary>
    Public ReadOnly Property GetInstance(Optional ByVal Size As Single = 11, Optional ByVal style As System.Drawing.FontStyle = FontStyle.Regular) As Font
        Get
            ' Loaded once on first use; every call returns a new Font that the caller owns and
            ' should dispose.
            If _pfc Is Nothing Then
                DroidFont.LoadFont()
            End If

            Dim fnt As New Font(_pfc.Families(0), Size, style)
            Try
                Dim iHeight As Integer = fnt.Height
            Catch ex As Exception
                ' Mono's libgdiplus cannot measure a font loaded from memory, so the installed
                ' family of the same name is used there.
                fnt = New Font(_pfc.Families(0).Name, Size, style)
            End Try
            Return fnt
        End Get
    End Property

    ''' <summary>
    ''' Loads the Droid Sans font into memory.
    ''' </summary>
    Private Sub LoadFont()
        Dim fontMemPointer As IntPtr

        Try
            _pfc = New PrivateFontCollection
            ' AddMemoryFont takes a pointer and length, so the resource bytes are first copied
            ' into unmanaged memory.
            fontMemPointer = Marshal.AllocCoTaskMem(My.Resources.DroidSans.Length)
            Marshal.Copy(My.Resources.DroidSans, 0, _
                fontMemPointer, My.Resources.DroidSans.Length)

            _pfc.AddMemoryFont(fontMemPointer, My.Resources.DroidSans.Length)
            Marshal.FreeCoTaskMem(fontMemPointer)

        Catch ex As Exception
            ' Do nothing.  This isn't essential to the program.
        End Try

    End Sub


End Module
