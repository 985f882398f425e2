' Controls sign-in for the point-of-sale client. On load it reads connection settings and a
' version from a per-user registry key, takes the C: volume serial as the device serial, and
' decides whether the device counts as registered. On OK, a registered device logs in through
' Comunes and branches on the returned status string. An unregistered device activates through the
' web service, writes host, port and version to the registry, and exits so the next start takes
' the registered path. Principal holds the session state both paths fill: host, port, serial,
' trace, version and the login DTOs.
Imports System.Management
Imports Microsoft.Win32
Imports com.bridator.obdarix
Imports System.Deployment.Application

Public Class LoginForm

    ''' <summary>
    ''' Web service proxy, used here only by the activation path taken when the device is not
    ''' registered.
    ''' </summary>
    Public obdarix As New ObdaRixService.ObdaRixService

    ''' <summary>
    ''' Set by LoginForm_Load; OK_Click reads it to pick between the Comunes login and the web
    ''' service activation.
    ''' </summary>
    Public isRegistred As Boolean
    ''' <summary>
    ''' Worker thread that runs actualizar; it is created only when the login status is "5".
    ''' </summary>
    Private oHebra As System.Threading.Thread
    ''' <summary>
    ''' Checks both fields, then logs in by the path isRegistred selects; the registry key opened
    ''' here is writable and is closed in Finally however the method exits.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim regKey As RegistryKey = Nothing
        Try

            Dim cadena As String = ("Software\\ObdaRix WinPOS")
            ' OpenSubKey returns Nothing when the key is missing, so the SetValue calls below
            ' would throw and a Catch would show the message.
            regKey = Registry.CurrentUser.OpenSubKey(cadena, True)


            Dim dtoUsuario As New com.bridator.obdarix.dto.UsuarioDTO

            ' A blank or whitespace-only field stops here, before any network call.
            If UsernameTextBox.Text.Trim.Equals("") Then
                MessageBox.Show("Digite el Id de la terminal")
                UsernameTextBox.Focus()
                Exit Sub
            End If

            If PasswordTextBox.Text.Trim.Equals("") Then
                MessageBox.Show("Digite la clave")

                PasswordTextBox.Focus()
                Exit Sub
            End If

            If (isRegistred = True) Then


                Dim comunes As New com.bridator.obdarix.Comunes(Principal.host, Principal.port)
                Dim user As com.bridator.obdarix.dto.UsuarioDTO

                ' The device serial and the version stored at load are sent along with the
                ' credentials.
                user = comunes.login(UsernameTextBox.Text, PasswordTextBox.Text, Principal.serial, Principal.version)

                Principal.traceUp()
                Try
                    ' "1" opens Principal, "2" logs in but opens CambioClaveForm, "5" shows the
                    ' message and starts the update, and any other status only shows the message;
                    ' exceptions in this block show the provider-contact message.
                    If (user.getEstado.Equals("1")) Then
                        Principal.dtoLogin = user

                        ' Host and port from the server are saved and then read back, so Principal
                        ' holds what the next start will load; Integer.Parse throws on a
                        ' non-numeric port.
                        regKey.SetValue("HOST", user.getIpHost, RegistryValueKind.String)
                        regKey.SetValue("PORT", user.getPuerto, RegistryValueKind.String)

                        Principal.host = regKey.GetValue("HOST")
                        Principal.port = Integer.Parse(regKey.GetValue("PORT"))

                        MsgBox("Bienvenido " & Principal.dtoLogin.getNombre)
                        Me.Hide()
                        Principal.Show()

                    ElseIf user.getEstado.Equals("2") Then
                        Principal.dtoLogin = user

                        regKey.SetValue("HOST", user.getIpHost, RegistryValueKind.String)
                        regKey.SetValue("PORT", user.getPuerto, RegistryValueKind.String)

                        Principal.host = regKey.GetValue("HOST")
                        Principal.port = Integer.Parse(regKey.GetValue("PORT"))

                        MsgBox("Bienvenido " & Principal.dtoLogin.getNombre)
                        Me.Hide()
                        CambioClaveForm.Show()

                    ElseIf user.getEstado.Equals("5") Then
                        MsgBox(user.getMensaje())
                        Cursor = Cursors.WaitCursor
                        ' actualizar runs off the UI thread so the wait cursor and label can show
                        ' while the update downloads.
                        oHebra = New Threading.Thread(AddressOf Me.actualizar)
                        actuaLabl.Visible = True
                        oHebra.Start()
                    Else
                        MsgBox(user.getMensaje())
                    End If
                Catch ex As Exception
                    MsgBox("Usuario/Punto de Venta/Comuníquese con su proveedor. Error: " & ex.Message())
                End Try


            Else

                ' Activation path: the returned loginDTO carries estado, the user's ids and the
                ' host and port to store.
                Principal.loginDTO = obdarix.login(UsernameTextBox.Text, PasswordTextBox.Text, Principal.serial)

                If Principal.loginDTO.estado Then

                    MsgBox("Bienvenido " & Principal.loginDTO.nombre)

                    Principal.dtoLogin = New com.bridator.obdarix.dto.UsuarioDTO

                    Principal.dtoLogin.setComercioId((Principal.loginDTO.comercio))
                    Principal.dtoLogin.setPuntodeventaId((Principal.loginDTO.puntodeventa))
                    Principal.dtoLogin.setTerminalId(Principal.loginDTO.terminal)
                    Principal.dtoLogin.setNombre((Principal.loginDTO.nombre))
                    Principal.dtoLogin.setInpeId((Principal.loginDTO.idUsuario))

                    Principal.host = Principal.loginDTO.host
                    Principal.port = Principal.loginDTO.port

                    regKey.SetValue("HOST", Principal.loginDTO.host, RegistryValueKind.String)
                    regKey.SetValue("PORT", Principal.loginDTO.port.ToString, RegistryValueKind.String)
                    regKey.SetValue("VERSION", My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision, RegistryValueKind.String)

                    Me.Hide()


                    MsgBox("Su Dispositivo WinPOS ha sido activado por favor, ingrese nuevamente a la aplicacion")

                    ' Exiting makes the next start find a matching VERSION and take the registered
                    ' path.
                    Application.Exit()


                Else
                    MsgBox(Principal.loginDTO.message)

                End If

            End If


        Catch ex As Exception
                MessageBox.Show(ex.Message)

        Finally
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
            End Try
    End Sub

    ''' <summary>
    ''' Runs on oHebra; ApplicationDeployment.CurrentDeployment throws when the application was not
    ''' deployed through ClickOnce.
    ''' </summary>
    Private Sub actualizar()

        ' Turning off the cross-thread check lets this worker thread call MsgBox and Me.Close on
        ' the form.
        CheckForIllegalCrossThreadCalls = False
        ApplicationDeployment.CurrentDeployment.Update()
        MsgBox("Para terminar la actualización el sistema se cerrará")
        Me.Close()
        oHebra.Abort()


    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets isRegistred and fills Principal's host, port, serial, trace and version before the user
    ''' can press OK.
    ''' </summary>
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try


            Dim guiD As Guid
            guiD = Guid.NewGuid
            ' The GUID value never reaches Principal.serial; each branch below that sets it uses
            ' the disk serial or, in the inner Catch, the first network adapter's MAC.
            Dim serial As String = guiD.ToString

            Dim net() As Net.NetworkInformation.NetworkInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces

            Dim cadena As String = ("Software\\ObdaRix WinPOS")
            Dim regKey As RegistryKey

            Dim versionActual As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision

            ver.Text = "Versión " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision

            ' WMI object for drive C:; its VolumeSerialNumber becomes the device serial sent at
            ' login.
            Dim disk = New ManagementObject("Win32_LogicalDisk.DeviceId='C:'")

            regKey = Registry.CurrentUser.OpenSubKey(cadena, True)
            If regKey Is Nothing = False Then

                serial = disk("VolumeSerialNumber")

                Try

                    Principal.host = regKey.GetValue("HOST")
                    Principal.serial = serial
                    Principal.port = Integer.Parse(regKey.GetValue("PORT"))
                    ' A missing or non-numeric PORT or TRACE makes Integer.Parse throw, and the
                    ' Catch treats the device as unregistered.
                    Principal.trace = Integer.Parse(regKey.GetValue("TRACE"))
                    ' The device is registered only when host and port are set and the stored
                    ' VERSION equals the running one; any version change sends the next login
                    ' through activation again.
                    If Principal.host.Length > 0 And Principal.port > 0 Then
                        Principal.version = regKey.GetValue("VERSION")
                        If (versionActual.Equals(regKey.GetValue("VERSION"))) Then
                            Me.isRegistred = True
                        Else
                            Me.isRegistred = False
                            MsgBox("Se ha detectado una version superior a la registrada, se realizará un ajuste de parametros")
                        End If

                    Else
                        Me.isRegistred = False
                        regKey.SetValue("TRACE", "1", RegistryValueKind.String)
                        Principal.serial = serial
                        Principal.trace = "1"
                    End If
                Catch ex As Exception
                    Me.isRegistred = False
                    regKey.SetValue("TRACE", "1", RegistryValueKind.String)
                    Principal.serial = net(0).GetPhysicalAddress.ToString

                    Principal.trace = "1"
                End Try


            Else

                ' First run creates the key with only TRACE, so OK takes the activation path and
                ' fills in HOST, PORT and VERSION.
                regKey = Registry.CurrentUser.CreateSubKey(cadena)
                regKey.SetValue("TRACE", "1", RegistryValueKind.String)
                Principal.serial = disk("VolumeSerialNumber")
                Principal.trace = "1"
                Me.isRegistred = False
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Deleting the key after confirmation makes the next load take the first-run branch and
    ''' requires activation again.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        Dim result
        Dim cadena As String = ("Software\\ObdaRix WinPOS")
        result = MsgBox("Esta seguro de Reiniciar Su aplicacion ?, Esta operacion invalidara su equipo en ObdaRix ", vbOKCancel, "Confirmacion de Recarga")
        If result = DialogResult.OK Then
            Registry.CurrentUser.DeleteSubKey(cadena)

        End If

    End Sub

    Private Sub UsernameTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UsernameTextBox.KeyPress
        ' Only digits and Backspace get through; setting Handled to True drops every other key.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub PasswordTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PasswordTextBox.KeyPress
        ' Same digit-only filter as the terminal Id field.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub LoginForm_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        MessageBox.Show("Mensaje de ayuda")

    End Sub

    ''' <summary>
    ''' Shared by both text boxes; a right-click shows only a notice.
    ''' </summary>
    Private Sub PasswordTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PasswordTextBox.MouseDown, UsernameTextBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
