Imports System.IO

Partial Public Class frmMain
#Region "Global Variables"
    '***** CONFIG FILE GLOBALS *****


    Public mCRemIO As clsRemoteIOTable = New clsRemoteIOTable

#End Region


End Class
