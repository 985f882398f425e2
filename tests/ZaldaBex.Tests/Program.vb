Imports Microsoft.Win32
Imports ZaldaBex.My

''' <summary>
''' Drives the program as a user does, from its start form: LoginForm activates the terminal against
''' the switch's web service, and a later start logs in to Principal.
''' </summary>
Public Module Program
    Public Const TerminalId As String = "1001"
    Public Const Clave As String = "123456"

    ''' <summary>A new start of LoginForm, answering every message box with OK.</summary>
    Public Function Start(Optional soapUrl As String = Nothing) As (Login As ZaldaBex.LoginForm, Messages As List(Of String))
        MyProject.Forms.LoginForm = Nothing
        Dim login = MyProject.Forms.LoginForm
        If soapUrl IsNot Nothing Then login.obdarix.Url = soapUrl
        Dim messages = MessageBoxes.Answer(Sub() login.Show())
        Return (login, messages)
    End Function

    Public Function Submit(login As ZaldaBex.LoginForm, terminal As String, key As String) As List(Of String)
        login.UsernameTextBox.Text = terminal
        login.PasswordTextBox.Text = key
        Return MessageBoxes.Answer(Sub() login.OK.PerformClick())
    End Function

    ''' <summary>Activates the terminal, then starts again and logs in; Principal is then open.</summary>
    Public Function LogIn(sw As SwitchFixture, Optional terminal As String = TerminalId, Optional key As String = Clave) As List(Of String)
        Dim first = Start(sw.Server.SoapUrl)
        Submit(first.Login, terminal, key)
        Dim second = Start()
        Return Submit(second.Login, terminal, key)
    End Function
    ''' <summary>Picks an item as a user does, which also commits the selection.</summary>
    Public Sub Choose(combo As ComboBox, index As Integer)
        combo.SelectedIndex = index
        Dim commit = GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        commit.Invoke(combo, {EventArgs.Empty})
    End Sub

    ''' <summary>The lines of the ticket on the open viewer.</summary>
    Public Function TicketLines() As String()
        Return MyProject.Forms.VisorTiquetes.ReportViewer1.Text.Split({Environment.NewLine}, StringSplitOptions.None)
    End Function
End Module
