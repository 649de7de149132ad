' Stand-in for libSXI (the maker's library, which can't be had): the master-map rule entries.
Imports System.Collections.Generic

Namespace libSXI.SXI.DX80

    ''' <summary>One master-mode rule as the rule grid holds it.</summary>
    Public Class clsRemoteIOEntry
        ''' <summary>The fields of a rule that fail validation; 0 = valid.</summary>
        <Flags>
        Public Enum DataTypes
            MapNumber = 1
            LocalRegister = 2
            RemoteRegister = 4
            RemoteType = 8
            SlaveID = 16
        End Enum

        Public Property MapNumber As Integer
        Public Property LocalRegister As Integer
        Public Property RemoteRegister As Integer
        Public Property SlaveID As Integer
        Public Property PollTimeout As Integer
        Public Property ThresholdPercentage As Integer
        Public Property Hysteresis As Integer
        Public Property Action As String = "None"
        Public Property RemoteType As String = "None"
    End Class

    Public Class clsRemoteIOEntryList
        Inherits List(Of clsRemoteIOEntry)
    End Class
End Namespace
