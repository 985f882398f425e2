Imports Switch

''' <summary>
''' The replacement switch, started in-process on free loopback ports with a fresh copy of its data
''' file. Each test that uses it gets a new one.
''' </summary>
Public NotInheritable Class SwitchFixture
    Implements IDisposable

    Public ReadOnly Property Server As SwitchServer

    Public Sub New()
        Dim data = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "switch-data.json")
        Server = New SwitchServer(State.Load(data), "127.0.0.1", 0, 0)
        Server.Start()
    End Sub

    Public ReadOnly Property State As State
        Get
            Return Server.State
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class

''' <summary>
''' A test of the program's jobs: a fresh environment (TestEnvironment.Reset) and its own switch.
''' </summary>
Public MustInherit Class SwitchTest
    Implements IDisposable

    Protected ReadOnly sw As New SwitchFixture()

    Protected Sub New()
        TestEnvironment.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        sw.Dispose()
    End Sub
End Class
