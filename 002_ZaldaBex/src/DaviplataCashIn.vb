''' <summary>
''' Collects a deposit request (a daviplata number, an amount, a depositor document type and number,
''' and a depositor phone number), then asks for each of the four again before enabling Button1.
''' Validation runs in ProcessTabKey, chosen by which control has focus, and the KeyPress handlers
''' turn Enter into Tab through SendKeys so that the same checks run. Each passing check enables and
''' focuses the next control, so input follows a fixed order: daviplata, valor, tipoDocumento,
''' documento, celular, then the four _conf fields. A confirmation mismatch closes the form, and a
''' match on the last one enables Button1. Button1 copies the values into a DaviplataVO and opens
''' ConfirmacionAbonoDaviplata, while the Leave handlers mask each field with "*".
''' </summary>
Public Class DaviplataCashIn
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Captura el evento de tecla TAB cuando el usuario presione dicha tecla durante el dialogo
    ''' </summary>
    Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean
        ' The base Tab handling runs before the checks below, which then test one Focused control
        ' per key press.
        MyBase.ProcessTabKey(forward)
        Dim _tipoProducto As ItemCombo
        Dim _tipoDocumento As ItemCombo
        ' SelectedItem is converted to ItemCombo; Load fills both combos with ItemCombo objects
        ' and selects index 0 in each, so neither selection is empty once the form has loaded.
        _tipoProducto = tipoProducto.SelectedItem
        _tipoDocumento = tipoDocumento.SelectedItem

        If daviplata.Focused Then
            ' When a field is cleared, PasswordChar is reset to "" so the retyped text is visible
            ' until the Leave handler masks it again.
            If daviplata.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe ingresar el número Daviplata a cargar")
                daviplata.Text = ""
                daviplata.PasswordChar = ""
                daviplata.Focus()
            ElseIf daviplata.Text.Trim.Length < 10 Then
                System.Windows.Forms.MessageBox.Show("El número Daviplata debe tener 10 dígitos")
                daviplata.Text = ""
                daviplata.PasswordChar = ""
                daviplata.Focus()
            ElseIf Not daviplata.Text.Trim.StartsWith("3") Then
                System.Windows.Forms.MessageBox.Show("Número Daviplata inválido")

            ElseIf Not _tipoProducto.Codigo.Equals("0") Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar un tipo de producto")
                daviplata.Text = ""
                daviplata.PasswordChar = ""
                tipoProducto.Focus()
            Else
                ' valor stays out of reach until the number passes every check above.
                valor.Enabled = True
                valor.Focus()
            End If

        ElseIf valor.Focused Then
            If valor.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe ingresar un valor a depositar")
                valor.PasswordChar = ""
                valor.Text = ""
                valor.Focus()
            Else
                ' Focus goes to the combo rather than to documento, because documento is enabled
                ' by tipoDocumento_SelectedIndexChanged once a type with code 1, 2 or 3 is picked.
                tipoDocumento.Enabled = True
                tipoDocumento.Focus()
            End If

        ElseIf documento.Focused Then
            If documento.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe ingresar número de identificación del depositante")
                documento.Focus()
            ElseIf _tipoDocumento.Codigo.Equals("1") And documento.Text.Trim.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("La cédula debe tener entre 1 y 10 dígitos")
                documento.Text = ""
                documento.PasswordChar = ""
                documento.Focus()
            ElseIf _tipoDocumento.Codigo.Equals("2") And documento.Text.Trim.Length < 1 Then
                System.Windows.Forms.MessageBox.Show("La cédula de extranjeria debe tener mínimo 1 dígitos")
                documento.Text = ""
                documento.PasswordChar = ""
                documento.Focus()
            ElseIf _tipoDocumento.Codigo.Equals("3") And documento.Text.Trim.Length < 2 Then
                System.Windows.Forms.MessageBox.Show("El NIT debe tener mínimo 2 dígitos")
                documento.Text = ""
                documento.PasswordChar = ""
                documento.Focus()
            ElseIf _tipoDocumento.Codigo.Equals("0") Then
                System.Windows.Forms.MessageBox.Show("Debe escoger el tipo de documento")
                documento.Text = ""
                documento.PasswordChar = ""
                tipoDocumento.Focus()
            Else
                celular.Enabled = True
                celular.Focus()
            End If


        ElseIf celular.Focused Then
            If celular.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe ingresar el número de celular del depositante")
                celular.Focus()
            ElseIf celular.Text.Trim.Length <> 10 Then
                System.Windows.Forms.MessageBox.Show("El número de celular debe tener 10 dígitos")
                celular.Focus()
            ElseIf Not celular.Text.Trim.StartsWith("3") Then
                System.Windows.Forms.MessageBox.Show("Número celular inválido")
            Else
                ' From here on the original fields and combos are locked, and they can no longer be
                ' edited. The confirmation fields open one at a time, each once the one before it
                ' matches its final value.
                daviplata_conf.Enabled = True
                valor_conf.Enabled = False
                documento_conf.Enabled = False
                celular_conf.Enabled = False

                ' Disabling the originals keeps the values fixed while the confirmation fields are
                ' compared with them.
                daviplata.Enabled = False
                valor.Enabled = False
                documento.Enabled = False
                celular.Enabled = False
                tipoDocumento.Enabled = False
                tipoProducto.Enabled = False

                daviplata_conf.Focus()
            End If

        ElseIf daviplata_conf.Focused Then
            If daviplata_conf.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe confirmar el número Daviplata a cargar")
                daviplata_conf.Focus()
            ElseIf Not daviplata_conf.Text.Trim.Equals(daviplata.Text.Trim) Then
                System.Windows.Forms.MessageBox.Show("El número Daviplata a cargar no coincide, por favor verifica")
                Me.Close()
            Else
                valor_conf.Enabled = True
                valor_conf.Focus()
            End If
        ElseIf valor_conf.Focused Then
            If valor_conf.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe confirmar valor a depositar")
                valor_conf.Focus()
            ElseIf Not valor_conf.Text.Trim.Equals(valor.Text.Trim) Then
                System.Windows.Forms.MessageBox.Show("Valor a depositar no coincide, por favor verifique")
                Me.Close()
            Else
                documento_conf.Enabled = True
                documento_conf.Focus()
            End If
        ElseIf documento_conf.Focused Then
            If documento_conf.Text.Trim.Length = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe confirmar el número de identificación del depositante")
                documento_conf.Focus()
            ElseIf Not documento_conf.Text.Trim.Equals(documento.Text.Trim) Then
                System.Windows.Forms.MessageBox.Show("El número de identificación del depositante no coincide, por favor verifique")
                Me.Close()
            Else
                celular_conf.Enabled = True
                celular_conf.Focus()
            End If
        ElseIf celular_conf.Focused Then
            If celular_conf.Text.Trim.Length = 0 Then

                System.Windows.Forms.MessageBox.Show("Debe confirmar el número de celular del depositante")
                celular_conf.Focus()
            ElseIf Not celular_conf.Text.Trim.Equals(celular.Text.Trim) Then
                System.Windows.Forms.MessageBox.Show("El número de celular del depositante no coincide, por favor verifique")
                Me.Close()
            Else
                ' Button1 is enabled in this branch after the fourth confirmation matches its
                ' original.
                Button1.Enabled = True
                Button1.Focus()
            End If


        End If

    End Function

    ''' <summary>
    ''' Builds the value object from the original fields; these equal the _conf copies here, because
    ''' each confirmation had to match before Button1 was enabled.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim _tipoProducto As ItemCombo
        Dim _tipoDocumento As ItemCombo
        _tipoProducto = tipoProducto.SelectedItem
        _tipoDocumento = tipoDocumento.SelectedItem

        Dim _daviplataVO As New DaviplataVO
        _daviplataVO.Daviplata = daviplata.Text
        _daviplataVO.CelularDepositante = celular.Text
        _daviplataVO.Documento = documento.Text
        ' The document and product codes and their descriptions come from the ItemCombo objects
        ' that Load created.
        _daviplataVO.TipoDocumento = _tipoDocumento.Codigo
        _daviplataVO.TipoDocumento_Str = _tipoDocumento.Descripcion
        _daviplataVO.TipoProducto = _tipoProducto.Codigo
        _daviplataVO.TipoProducto_Str = _tipoProducto.Descripcion
        _daviplataVO.Valor = valor.Text


        ' Show opens the confirmation form without blocking, so this form stays open and the
        ' method returns at once.
        Dim confirmacion As New ConfirmacionAbonoDaviplata(_daviplataVO)
        confirmacion.Show()

    End Sub
    ''' <summary>
    ''' Accepts only digits and backspace (ControlChars.Back). Setting Handled to True drops every other key.
    ''' </summary>
    Private Sub validar_numero(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Char.IsDigit accepts any Unicode decimal digit, not only 0 to 9. Setting Handled to True
        ' keeps the character out of the text box.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Carga los items en Tipo de producto y tipo de documento
    ''' </summary>
    Private Sub DaviplataCashIn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim _itemCombo As ItemCombo
        Dim _combos As New ArrayList()

        ' The product combo gets a single item with code "0", the value the product check in
        ' ProcessTabKey requires.
        _itemCombo = New ItemCombo("0", "Daviplata")
        _combos.Add(_itemCombo)

        tipoProducto.DisplayMember = "Descripcion"
        tipoProducto.ValueMember = "Codigo"
        tipoProducto.Items.AddRange(_combos.ToArray)

        _combos = New ArrayList()

        ' The placeholder has code "0"; the real types use codes 1 to 3, which ProcessTabKey and
        ' tipoDocumento_SelectedIndexChanged match.
        _itemCombo = New ItemCombo("0", "--- Elija un tipo de documento ---")
        _combos.Add(_itemCombo)
        _itemCombo = New ItemCombo("1", "Cedula")
        _combos.Add(_itemCombo)

        _itemCombo = New ItemCombo("2", "Cedula de extranjería ")
        _combos.Add(_itemCombo)
        _itemCombo = New ItemCombo("3", "NIT")
        _combos.Add(_itemCombo)

        tipoDocumento.DisplayMember = "Descripcion"
        tipoDocumento.ValueMember = "Codigo"
        tipoDocumento.Items.AddRange(_combos.ToArray)

        ' Setting SelectedIndex to 0 raises tipoDocumento_SelectedIndexChanged with the
        ' placeholder, which clears documento but enables nothing, because no branch matches code
        ' "0".
        tipoDocumento.SelectedIndex = 0
        tipoProducto.SelectedIndex = 0

        ' DaviplataCashIn_Shown later moves focus to daviplata.
        tipoProducto.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves to the next field through the Tab handling in ProcessTabKey. The first character
    ''' may only be 3 or backspace, and later ones only digits or backspace. Setting KeyChar to
    ''' ControlChars.NullChar swallows the key.
    ''' </summary>
    Private Sub daviplata_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles daviplata.KeyPress
        ' Enter becomes a Tab key through SendKeys, so ProcessTabKey validates the field just as a
        ' real Tab would.
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        Else
            If daviplata.Text.Length = 0 Then
                ' InStr returns 0 when the key is neither "3" nor backspace, and replacing KeyChar
                ' with NullChar keeps it out of the text. For example, typing "5" into an empty
                ' field is dropped, while "3" is kept.
                If InStr(1, "3" & ControlChars.Back, e.KeyChar) = 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                ' After the first character, only characters that IsNumeric accepts, or backspace,
                ' get through.
                If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub
    Private Sub valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")

        End If
        ' validar_numero also runs for Enter. It sets Handled for the Cr character, which drops
        ' it, while the Tab queued by SendKeys still reaches ProcessTabKey.
        validar_numero(sender, e)
    End Sub

    Private Sub documento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles documento.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")

        End If
        ' Any length limit for documento comes from MaxLength, which
        ' tipoDocumento_SelectedIndexChanged sets.
        validar_numero(sender, e)
    End Sub
    Private Sub celular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles celular.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        Else
            ' The same first-character rule as daviplata_KeyPress, so a phone number can only
            ' begin with 3.
            If celular.Text.Length = 0 Then
                If InStr(1, "3" & ControlChars.Back, e.KeyChar) = 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each confirmation field repeats the key rules of its original, so both fields accept the
    ''' same characters.
    ''' </summary>
    Private Sub daviplata_conf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles daviplata_conf.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        Else
            If daviplata_conf.Text.Length = 0 Then
                If InStr(1, "3" & ControlChars.Back, e.KeyChar) = 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub
    Private Sub valor_conf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor_conf.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")

        End If
        ' The same digit filter as valor, so the two texts can be compared character for
        ' character.
        validar_numero(sender, e)
    End Sub

    Private Sub documento_conf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles documento_conf.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")

        End If
        validar_numero(sender, e)
    End Sub
    Private Sub celular_conf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles celular_conf.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
        Else
            If celular_conf.Text.Length = 0 Then
                If InStr(1, "3" & ControlChars.Back, e.KeyChar) = 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without building a DaviplataVO.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub daviplata_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daviplata.Leave
        ' Masks the text once focus leaves; the validation branches reset PasswordChar to "" when
        ' they clear the field.
        daviplata.PasswordChar = "*"
    End Sub

    Private Sub valor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valor.Leave
        valor.PasswordChar = "*"
    End Sub

    Private Sub documento_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles documento.Leave
        documento.PasswordChar = "*"
    End Sub

    Private Sub celular_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles celular.Leave
        celular.PasswordChar = "*"
    End Sub

    Private Sub daviplata_conf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daviplata_conf.Leave
        daviplata_conf.PasswordChar = "*"
    End Sub

    Private Sub valor_conf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valor_conf.Leave
        ' The confirmation fields are masked as well, so neither copy stays readable after focus
        ' moves on.
        valor_conf.PasswordChar = "*"
    End Sub

    Private Sub documento_conf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles documento_conf.Leave
        documento_conf.PasswordChar = "*"
    End Sub
    Private Sub celular_conf_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles celular_conf.Leave
        celular_conf.PasswordChar = "*"
    End Sub

    ''' <summary>
    ''' Changing the document type clears documento and shows it unmasked, so a value typed for one
    ''' type is never kept under another.
    ''' </summary>
    Private Sub tipoDocumento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tipoDocumento.SelectedIndexChanged
        documento.PasswordChar = ""
        documento.Text = ""
        Dim _tipoDocumento As ItemCombo
        _tipoDocumento = tipoDocumento.SelectedItem

        If _tipoDocumento.Codigo.Equals("1") Then
            ' Codes 1 and 3 allow up to 10 characters in both documento and documento_conf.
            documento_conf.MaxLength = 10
            documento.MaxLength = 10
            documento.Enabled = True
            documento.Focus()
        ElseIf _tipoDocumento.Codigo.Equals("2") Then
            ' Code 2 caps both fields at 6 characters; with the minimum of 1 in ProcessTabKey,
            ' this allows 1 to 6 characters.
            documento_conf.MaxLength = 6
            documento.MaxLength = 6
            documento.Enabled = True
            documento.Focus()
        ElseIf _tipoDocumento.Codigo.Equals("3") Then
            documento_conf.MaxLength = 10
            documento.MaxLength = 10
            documento.Enabled = True
            documento.Focus()
        End If
    End Sub

    Private Sub DaviplataCashIn_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown runs after the form is displayed, so this focus call takes effect and overrides
        ' the focus set in Load.
        daviplata.Focus()
    End Sub
End Class
