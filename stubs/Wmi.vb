''' <summary>
''' Stand-in for WMI, which Mono lacks (there is no COM), compiled only off Windows. GetObject
''' answers the "winmgmts:" moniker with a service whose ExecQuery lists this machine's real
''' processes for "Select * from win32_Process".
''' </summary>
Public Module Wmi
    Function GetObject(ByVal PathName As String) As Object
        Return New WmiService
    End Function
End Module

Public Class WmiService
    Function ExecQuery(ByVal Query As String) As Object
        If Not String.Equals(Query, "Select * from win32_Process", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException(Query)
        Dim objItems As New List(Of WmiProcess)
        For Each objProcess In System.Diagnostics.Process.GetProcesses()
            objItems.Add(New WmiProcess(objProcess))
        Next
        Return objItems
    End Function
End Class

''' <summary>
''' One row of win32_Process: Name is the executable's file name, as Windows gives it.
''' </summary>
Public Class WmiProcess
    Private ReadOnly objProcess As System.Diagnostics.Process
    Public ReadOnly Name As String

    Sub New(ByVal objProcess As System.Diagnostics.Process)
        Me.objProcess = objProcess
        Try
            Name = IO.Path.GetFileName(objProcess.MainModule.FileName)
        Catch ex As Exception
            ' The process has ended, or its file can't be read: fall back to the name Mono gives.
            Name = objProcess.ProcessName
        End Try
    End Sub

    Sub Terminate()
        objProcess.Kill()
    End Sub
End Class
