''' <summary>
''' Keeps one shared list of message strings, starting empty and visible program-wide.
''' </summary>
Module modCommon
    Public glstMsgs As List(Of String) = New List(Of String)
End Module
