Imports Microsoft.Win32

''' <summary>
''' The tests run with HOME in a temporary folder (test.runsettings), where Mono keeps the registry.
''' Each test starts without the terminal's registry key and gets new default instances of the
''' program's forms.
''' </summary>
Public Module TestEnvironment
    Public Const RegistryKeyName As String = "Software\\ObdaRix WinPOS"

    Public Sub Reset()
        If Not Environment.GetEnvironmentVariable("HOME").StartsWith(IO.Path.GetTempPath()) Then
            Throw New InvalidOperationException("HOME must be a temporary folder: run through test.runsettings")
        End If
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree(RegistryKeyName, False)
        Dim forms = ZaldaBex.My.MyProject.Forms
        For Each p In forms.GetType().GetProperties().Where(Function(x) x.CanWrite AndAlso GetType(Form).IsAssignableFrom(x.PropertyType))
            p.SetValue(forms, Nothing)
        Next
    End Sub

    Public Function Key() As RegistryKey
        Return Registry.CurrentUser.OpenSubKey(RegistryKeyName)
    End Function
End Module
