Imports System.IO
Module methods
    Public Function Is64Bit() As Boolean
        ' Returns True only when this folder exists on drive C.
        If Directory.Exists("C:/Program Files (x86)") Then
            Return True
        Else
            Return False
        End If
    End Function
End Module
