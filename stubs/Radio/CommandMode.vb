' Stand-in for the master radio's AT command mode. A command-sequence character three times enters it;
' then each line is an AT command: ATCN leaves, ATRM restarts the radio into its bootloader (leaving too),
' ATxx asks for parameter xx as four hex digits, ATxx v sets it, and several go on one line with commas
' ("ATBD,MT,MU"). Replies end each line with CR. Left unused for 10 seconds, the mode ends.
Public Class CommandMode

    ''' <summary>AT parameters as hex values. BD is the baud code (0 = 19200).</summary>
    Public ReadOnly Parameters As New Dictionary(Of String, Integer) From {{"BD", 0}, {"MT", &H72}, {"MU", 0}}

    Private lastUse As DateTime = DateTime.MinValue

    Public ReadOnly Property Active As Boolean
        Get
            Return DateTime.Now - lastUse < TimeSpan.FromSeconds(10)
        End Get
    End Property

    Public Shared Function IsSequence(ByVal text As String) As Boolean
        Return text.Length = 3 AndAlso text.Distinct().Count() = 1 AndAlso (Char.IsPunctuation(text(0)) OrElse Char.IsSymbol(text(0)))
    End Function

    Public Function Enter() As String
        lastUse = DateTime.Now
        Return "ENTER CMD MODE" & vbCr
    End Function

    ''' <summary>Answers each CR- or LF-ended line of text.</summary>
    Public Function Answer(ByVal text As String) As String
        lastUse = DateTime.Now
        Dim reply As String = ""
        For Each line As String In text.Split({vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
            reply &= Command(line.Trim().ToUpperInvariant()) & vbCr
        Next
        Return reply
    End Function

    Private Function Command(ByVal line As String) As String
        If Not line.StartsWith("AT") Then Return "ERROR"
        Dim lines As New List(Of String)
        Dim setOne As Boolean = False
        For Each part As String In line.Substring(2).Replace(" ", "").Split(","c)
            If part = "" AndAlso line = "AT" Then Return "OK"
            If part.Length < 2 Then Return "ERROR"
            Dim name As String = part.Substring(0, 2)
            Dim value As Integer
            Select Case name
                Case "CN", "RM"
                    lastUse = DateTime.MinValue
                    Return "EXIT CMD MODE"
            End Select
            If part.Length = 2 Then
                lines.Add(If(Parameters.ContainsKey(name), Parameters(name), 0).ToString("X4"))
            ElseIf Integer.TryParse(part.Substring(2), Globalization.NumberStyles.HexNumber, Nothing, value) Then
                Parameters(name) = value
                setOne = True
            Else
                Return "ERROR"
            End If
        Next
        If setOne Then lines.Add("OK")
        Return String.Join(vbCr, lines)
    End Function

End Class
