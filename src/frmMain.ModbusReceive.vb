Option Explicit On
Imports System
Imports libSXI
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Ensure that incoming data is correct
    Public Function modbus_receive(ByVal modbus_command As String, Optional ByVal bLog As Boolean = False) As Boolean

        Dim ret As Boolean
        Dim highnib As Byte
        ' Holds 2048 characters, which is 1024 received bytes.
        Dim RXChar(2047) As Char
        Dim i As Integer
        Dim count As Integer
        Dim countold As Integer
        Dim response As String
        Dim timecounter As Integer
        Dim polltime As Integer

        i = 0
        countold = 0
        count = 0
        timecounter = 0
        polltime = 25

        Try

            Try
                ' A command whose characters 7 to 12 read "101932" returns True without waiting
                ' for a reply; a command too short to have them throws and is ignored.
                If modbus_command.Substring(6, 6) = "101932" Then Return True
            Catch ex As Exception
            End Try

            'If the port isn't open then fail
            If COMPort.IsOpen = False Then
                Return False
            End If
            'Wait for a response, or a MODBUS_TIMEOUT period
            Application.DoEvents()
            While timecounter < MODBUS_TIMEOUT
                Thread.Sleep(polltime)
                countold = COMPort.BytesToRead
                If countold <> 0 Then
                    countold = COMPort.BytesToRead
                    GoTo hasresponse
                End If
                timecounter = timecounter + polltime
            End While
hasresponse:
            If COMPort.BytesToRead = 0 Then
                Return False
            End If
            Thread.Sleep(polltime)
            'Wait until the number of characters recieved stop increasing
            'e.g. Meaning all the data has been recieved
            While countold <> count
                ' Loops until two counts 25 ms apart match. It runs at least once, because count
                ' starts at 0 and countold is nonzero here.
                countold = COMPort.BytesToRead
                Thread.Sleep(polltime)
                count = COMPort.BytesToRead
            End While
            ' Each byte becomes two hex characters, so this counts characters. Bytes arriving
            ' after this point stay in the port buffer.
            num_bytes = COMPort.BytesToRead * 2
            While (i < num_bytes)
                Application.DoEvents()
                Dim ch As Byte = CByte(COMPort.ReadByte())
                'Put bytes into character array
                highnib = CType((ch >> 4) + 48, Byte)

                ' Maps a nibble to uppercase hex: 0xB gives 11+48=59, plus 7 is 66, "B".
                If highnib > 57 Then
                    highnib = CType(highnib + 7, Byte)
                End If

                RXChar(i) = Chr(highnib)
                i = i + 1
                highnib = CType((ch And &HF) + 48, Byte)

                If (highnib > 57) Then
                    highnib = CType(highnib + 7, Byte)
                End If
                RXChar(i) = Chr(highnib)
                i = i + 1

            End While

            'Convert the RX character array into a string
            response = New String(RXChar, 0, i)

            'Display the string, ans return false if unseuccessful
            If modbus_display(response, False) = False Then
                Return False
            End If

            ret = True

        Catch ex As Exception
            MsgBox(ex.Message)
            ret = False
        End Try

        Return ret
    End Function

End Class
