Imports ZaldaBex.My

<Collection("Forms")>
Public Class LoginTests
    Inherits SwitchTest

    <Fact>
    Public Sub ActivationWritesTheSwitchToTheRegistryThenLoginOpensPrincipalWithTheTerminalsProducts()
        ' The first start points the login's web service at this switch, and submitting then
        ' activates the terminal rather than logging in.
        Dim first = Program.Start(sw.Server.SoapUrl)
        Dim activation = Program.Submit(first.Login, Program.TerminalId, Program.Clave)

        Assert.Equal({"Bienvenido TIENDA LA ESQUINA", "Su Dispositivo WinPOS ha sido activado por favor, ingrese nuevamente a la aplicacion"}, activation)
        ' Activation stores the switch's host, its ISO port and a version under the registry key.
        Dim key = TestEnvironment.Key()
        Assert.Equal("127.0.0.1", key.GetValue("HOST"))
        Assert.Equal(sw.Server.IsoPort.ToString(), key.GetValue("PORT"))
        Assert.Equal("1.0.0.125", key.GetValue("VERSION"))

        ' The second start gets no URL, so it relies on the registry key written above and finds
        ' the terminal registered.
        Dim second = Program.Start()
        Assert.True(second.Login.isRegistred)
        Dim login = Program.Submit(second.Login, Program.TerminalId, Program.Clave)

        Assert.Equal({"Bienvenido TIENDA LA ESQUINA"}, login)
        Dim principal = MyProject.Forms.Principal
        Assert.True(principal.Visible)
        ' Terminal 1001 has every product, so each of Principal's product buttons and the three
        ' MenuZenrolix buttons checked here are enabled.
        Assert.True(principal.recargaBtn.Enabled)
        Assert.True(principal.pinesBtn.Enabled)
        Assert.True(principal.loteriaBtn.Enabled)
        Assert.True(principal.facturasBtn.Enabled)
        Assert.True(MyProject.Forms.MenuZenrolix.btnPagoTienda.Enabled)
        Assert.True(MyProject.Forms.MenuZenrolix.btnPagoDaviplata.Enabled)
        Assert.True(MyProject.Forms.MenuZenrolix.btnAbonoDaviplata.Enabled)
    End Sub

    <Fact>
    Public Sub ATerminalWhoseKeyMustChangeGoesToCambioClaveFormInsteadOfPrincipal()
        ' Terminal 1002 still has DebeCambiarClave set unless a test clears it, as several other
        ' tests do.
        Dim messages = Program.LogIn(sw, "1002", "654321")

        Assert.Equal({"Bienvenido DROGUERIA CENTRAL"}, messages)
        Assert.True(MyProject.Forms.CambioClaveForm.Visible)
        Assert.False(MyProject.Forms.Principal.Visible)
    End Sub

    <Fact>
    Public Sub OnlyTheButtonsOfTheTerminalsProductsAreEnabled()
        sw.State.Terminal("1002").DebeCambiarClave = False
        Program.LogIn(sw, "1002", "654321")

        Dim principal = MyProject.Forms.Principal
        ' 1002 keeps only pins and lottery enabled, which matches the two reports it is offered in
        ' ReportTests.
        Assert.False(principal.recargaBtn.Enabled)
        Assert.True(principal.pinesBtn.Enabled)
        Assert.True(principal.loteriaBtn.Enabled)
        Assert.False(principal.facturasBtn.Enabled)
        Assert.False(MyProject.Forms.MenuZenrolix.btnPagoTienda.Enabled)
        Assert.False(MyProject.Forms.MenuZenrolix.btnAbonoDaviplata.Enabled)
    End Sub

    <Fact>
    Public Sub AWrongKeyShowsTheSwitchsMessageAndEmptyFieldsShowTheFormsOwn()
        Dim first = Program.Start(sw.Server.SoapUrl)
        Program.Submit(first.Login, Program.TerminalId, Program.Clave)
        Dim second = Program.Start()

        ' A wrong key reaches the switch and shows its reply, while an empty terminal id or an
        ' empty key is stopped by the form itself.
        Assert.Equal({"CLAVE INVALIDA"}, Program.Submit(second.Login, Program.TerminalId, "999999"))
        Assert.Equal({"Digite el Id de la terminal"}, Program.Submit(second.Login, "", Program.Clave))
        Assert.Equal({"Digite la clave"}, Program.Submit(second.Login, Program.TerminalId, ""))
        Assert.False(MyProject.Forms.Principal.Visible)
    End Sub

    <Fact>
    Public Sub ChangingTheKeyLetsTheNewKeyInAndKeepsTheOldOneOut()
        Program.LogIn(sw)
        Dim cambio = MyProject.Forms.CambioClaveForm
        ' Button9 is pressed through Answer, so any modal window or message it opens is closed
        ' instead of blocking the test. The fields are then filled on the default instance taken
        ' above.
        MessageBoxes.Answer(Sub() MyProject.Forms.Principal.Button9.PerformClick())
        cambio.claveTextBox.Text = Program.Clave
        cambio.nuevaClaveTextBox.Text = "777777"
        cambio.claveConfTextBox.Text = "777777"

        ' The current key and then the new one twice are needed for the change.
        Assert.Equal({"La clave ha sido cambiada satisfactoriamente"}, MessageBoxes.Answer(Sub() cambio.Button3.PerformClick()))
        Assert.Equal("777777", sw.State.Terminal(Program.TerminalId).Clave)
        ' A fresh start is refused with the old key and accepted with the new one.
        Dim again = Program.Start()
        Assert.Equal({"CLAVE INVALIDA"}, Program.Submit(again.Login, Program.TerminalId, Program.Clave))
        Assert.Equal({"Bienvenido TIENDA LA ESQUINA"}, Program.Submit(again.Login, Program.TerminalId, "777777"))
    End Sub

    <Fact>
    Public Sub ExitClosesEveryFormOfTheProgram()
        Program.LogIn(sw)
        MyProject.Forms.Principal.Button10.PerformClick()
        ' DoEvents lets the pending closing run before the check.
        Application.DoEvents()

        Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
    End Sub
End Class
