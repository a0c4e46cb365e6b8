Module methods
    Public Function Is64Bit() As Boolean
        ' Returns True when the operating system is 64-bit.
        If Environment.Is64BitOperatingSystem Then
            Return True
        Else
            Return False
        End If
    End Function
End Module
