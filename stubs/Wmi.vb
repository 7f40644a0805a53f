' Stand-in for WMI (GetObject("Winmgmts:")), which does not exist here. Found before
' Microsoft.VisualBasic's GetObject, it answers ExecQuery for Win32_Processor, Win32_baseboard and
' Win32_DiskDrive with one item whose SerialNumber is this machine's own identity.
Module Wmi
    Public Function GetObject(ByVal PathName As String) As Object
        Return New WmiService
    End Function

    Public Class WmiService
        Public Function ExecQuery(ByVal query As String) As Object
            Dim id As String = If(IO.File.Exists("/etc/machine-id"), IO.File.ReadAllText("/etc/machine-id").Trim(), Environment.MachineName)
            Return New List(Of WmiItem) From {New WmiItem With {.SerialNumber = id}}
        End Function
    End Class

    Public Class WmiItem
        Public Property SerialNumber As String
    End Class
End Module
