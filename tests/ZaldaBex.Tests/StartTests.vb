''' <summary>
''' Checks the very first start of LoginForm, with a fresh environment and no switch. It shows no
''' message, writes TRACE as 1 under the new registry key, stays unregistered and shows the assembly
''' version.
''' </summary>
<Collection("Forms")>
Public Class StartTests
    Public Sub New()
        TestEnvironment.Reset()
    End Sub

    <Fact>
    Public Sub FirstStartCreatesTheKeyAndLeavesTheTerminalUnregistered()
        Dim login = ZaldaBex.My.MyProject.Forms.LoginForm
        Dim texts = MessageBoxes.Answer(Sub() login.Show())

        Assert.Empty(texts)
        Assert.Equal("1", TestEnvironment.Key().GetValue("TRACE"))
        Assert.False(login.isRegistred)
        Assert.Equal("Versión " & GetType(ZaldaBex.LoginForm).Assembly.GetName().Version.ToString(), login.ver.Text)
    End Sub
End Class
