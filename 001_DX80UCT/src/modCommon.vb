Imports libSXI

''' <summary>
''' Module members are shared; frmStatus reads and clears glstMsgs.
''' </summary>
Module modCommon

    Public glstMsgs As New List(Of String)     'Master list of status messages

End Module
