<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistroAbono
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistroAbono))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lb_titulo_principal = New System.Windows.Forms.Label()
        Me.lb_titulo_aplicarPagoUltimaFactura = New System.Windows.Forms.Label()
        Me.btn_aplicaPagoUltimaFactura = New System.Windows.Forms.Button()
        Me.lb_IdComercio = New System.Windows.Forms.Label()
        Me.lb_SaldoInicial = New System.Windows.Forms.Label()
        Me.lb_EntregaDinero = New System.Windows.Forms.Label()
        Me.lb_Pagos = New System.Windows.Forms.Label()
        Me.lb_TotalCorte = New System.Windows.Forms.Label()
        Me.lb_IdFactura = New System.Windows.Forms.Label()
        Me.lb_ValorCausado = New System.Windows.Forms.Label()
        Me.lb_DevolucionDinero = New System.Windows.Forms.Label()
        Me.lb_Comisiones = New System.Windows.Forms.Label()
        Me.lb_Abonos = New System.Windows.Forms.Label()
        Me.lb_AjusteDebito = New System.Windows.Forms.Label()
        Me.lb_AjusteCredito = New System.Windows.Forms.Label()
        Me.lb_OtrosCargos = New System.Windows.Forms.Label()
        Me.lb_SaldoTotal = New System.Windows.Forms.Label()
        Me.lb_VentasHastaHoy = New System.Windows.Forms.Label()
        Me.lb_info_IdComercio = New System.Windows.Forms.Label()
        Me.lb_info_SaldoInicial = New System.Windows.Forms.Label()
        Me.lb_info_EntregaDinero = New System.Windows.Forms.Label()
        Me.lb_info_pagos = New System.Windows.Forms.Label()
        Me.lb_info_TotalCorte = New System.Windows.Forms.Label()
        Me.lb_info_idFactura = New System.Windows.Forms.Label()
        Me.lb_info_ValorCausado = New System.Windows.Forms.Label()
        Me.lb_info_DevolucionDinero = New System.Windows.Forms.Label()
        Me.lb_info_Comisiones = New System.Windows.Forms.Label()
        Me.lb_info_Abonos = New System.Windows.Forms.Label()
        Me.lb_info_AjusteCredito = New System.Windows.Forms.Label()
        Me.lb_info_AjusteDebito = New System.Windows.Forms.Label()
        Me.lb_info_OtrosCargos = New System.Windows.Forms.Label()
        Me.lb_info_SaldoTotal = New System.Windows.Forms.Label()
        Me.lb_infoVentasHastaHoy = New System.Windows.Forms.Label()
        Me.lb_ClaveComercio = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_ClaveComercio = New System.Windows.Forms.TextBox()
        Me.txt_conf_ClaveComercio = New System.Windows.Forms.TextBox()
        Me.lb_sin_facturas = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(127, 485)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "REGISTRAR OTRO VALOR"
        '
        'txt_valor
        '
        Me.txt_valor.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor.Location = New System.Drawing.Point(313, 483)
        Me.txt_valor.MaxLength = 10
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(142, 20)
        Me.txt_valor.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(313, 543)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 27)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "ANULAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(482, 471)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 27)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "CONFIRMAR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lb_titulo_principal
        '
        Me.lb_titulo_principal.AutoSize = True
        Me.lb_titulo_principal.BackColor = System.Drawing.Color.Transparent
        Me.lb_titulo_principal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_titulo_principal.ForeColor = System.Drawing.Color.Red
        Me.lb_titulo_principal.Location = New System.Drawing.Point(265, 39)
        Me.lb_titulo_principal.Name = "lb_titulo_principal"
        Me.lb_titulo_principal.Size = New System.Drawing.Size(197, 20)
        Me.lb_titulo_principal.TabIndex = 79
        Me.lb_titulo_principal.Text = "FACTURA PENDIENTE"
        '
        'lb_titulo_aplicarPagoUltimaFactura
        '
        Me.lb_titulo_aplicarPagoUltimaFactura.AutoSize = True
        Me.lb_titulo_aplicarPagoUltimaFactura.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_titulo_aplicarPagoUltimaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_titulo_aplicarPagoUltimaFactura.Location = New System.Drawing.Point(127, 430)
        Me.lb_titulo_aplicarPagoUltimaFactura.Name = "lb_titulo_aplicarPagoUltimaFactura"
        Me.lb_titulo_aplicarPagoUltimaFactura.Size = New System.Drawing.Size(208, 13)
        Me.lb_titulo_aplicarPagoUltimaFactura.TabIndex = 80
        Me.lb_titulo_aplicarPagoUltimaFactura.Text = "APLICAR PAGO ÚLTIMA FACTURA"
        '
        'btn_aplicaPagoUltimaFactura
        '
        Me.btn_aplicaPagoUltimaFactura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_aplicaPagoUltimaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_aplicaPagoUltimaFactura.Location = New System.Drawing.Point(482, 416)
        Me.btn_aplicaPagoUltimaFactura.Name = "btn_aplicaPagoUltimaFactura"
        Me.btn_aplicaPagoUltimaFactura.Size = New System.Drawing.Size(89, 27)
        Me.btn_aplicaPagoUltimaFactura.TabIndex = 4
        Me.btn_aplicaPagoUltimaFactura.Text = "CONFIRMAR"
        Me.btn_aplicaPagoUltimaFactura.UseVisualStyleBackColor = True
        '
        'lb_IdComercio
        '
        Me.lb_IdComercio.AutoSize = True
        Me.lb_IdComercio.BackColor = System.Drawing.Color.Transparent
        Me.lb_IdComercio.Location = New System.Drawing.Point(221, 74)
        Me.lb_IdComercio.Name = "lb_IdComercio"
        Me.lb_IdComercio.Size = New System.Drawing.Size(78, 13)
        Me.lb_IdComercio.TabIndex = 83
        Me.lb_IdComercio.Text = "ID COMERCIO"
        '
        'lb_SaldoInicial
        '
        Me.lb_SaldoInicial.AutoSize = True
        Me.lb_SaldoInicial.BackColor = System.Drawing.Color.Transparent
        Me.lb_SaldoInicial.Location = New System.Drawing.Point(221, 105)
        Me.lb_SaldoInicial.Name = "lb_SaldoInicial"
        Me.lb_SaldoInicial.Size = New System.Drawing.Size(83, 13)
        Me.lb_SaldoInicial.TabIndex = 84
        Me.lb_SaldoInicial.Text = "SALDO INICIAL"
        '
        'lb_EntregaDinero
        '
        Me.lb_EntregaDinero.AutoSize = True
        Me.lb_EntregaDinero.BackColor = System.Drawing.Color.Transparent
        Me.lb_EntregaDinero.Location = New System.Drawing.Point(221, 137)
        Me.lb_EntregaDinero.Name = "lb_EntregaDinero"
        Me.lb_EntregaDinero.Size = New System.Drawing.Size(122, 13)
        Me.lb_EntregaDinero.TabIndex = 85
        Me.lb_EntregaDinero.Text = "ENTREGA DE DINERO"
        '
        'lb_Pagos
        '
        Me.lb_Pagos.AutoSize = True
        Me.lb_Pagos.BackColor = System.Drawing.Color.Transparent
        Me.lb_Pagos.Location = New System.Drawing.Point(221, 164)
        Me.lb_Pagos.Name = "lb_Pagos"
        Me.lb_Pagos.Size = New System.Drawing.Size(44, 13)
        Me.lb_Pagos.TabIndex = 86
        Me.lb_Pagos.Text = "PAGOS"
        '
        'lb_TotalCorte
        '
        Me.lb_TotalCorte.AutoSize = True
        Me.lb_TotalCorte.BackColor = System.Drawing.Color.Transparent
        Me.lb_TotalCorte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_TotalCorte.Location = New System.Drawing.Point(221, 199)
        Me.lb_TotalCorte.Name = "lb_TotalCorte"
        Me.lb_TotalCorte.Size = New System.Drawing.Size(93, 13)
        Me.lb_TotalCorte.TabIndex = 87
        Me.lb_TotalCorte.Text = "TOTAL CORTE"
        '
        'lb_IdFactura
        '
        Me.lb_IdFactura.AutoSize = True
        Me.lb_IdFactura.BackColor = System.Drawing.Color.Transparent
        Me.lb_IdFactura.Location = New System.Drawing.Point(221, 89)
        Me.lb_IdFactura.Name = "lb_IdFactura"
        Me.lb_IdFactura.Size = New System.Drawing.Size(71, 13)
        Me.lb_IdFactura.TabIndex = 88
        Me.lb_IdFactura.Text = "ID FACTURA"
        '
        'lb_ValorCausado
        '
        Me.lb_ValorCausado.AutoSize = True
        Me.lb_ValorCausado.BackColor = System.Drawing.Color.Transparent
        Me.lb_ValorCausado.Location = New System.Drawing.Point(221, 120)
        Me.lb_ValorCausado.Name = "lb_ValorCausado"
        Me.lb_ValorCausado.Size = New System.Drawing.Size(98, 13)
        Me.lb_ValorCausado.TabIndex = 89
        Me.lb_ValorCausado.Text = "VALOR CAUSADO"
        '
        'lb_DevolucionDinero
        '
        Me.lb_DevolucionDinero.AutoSize = True
        Me.lb_DevolucionDinero.BackColor = System.Drawing.Color.Transparent
        Me.lb_DevolucionDinero.Location = New System.Drawing.Point(221, 150)
        Me.lb_DevolucionDinero.Name = "lb_DevolucionDinero"
        Me.lb_DevolucionDinero.Size = New System.Drawing.Size(140, 13)
        Me.lb_DevolucionDinero.TabIndex = 90
        Me.lb_DevolucionDinero.Text = "DEVOLUCION DE DINERO"
        '
        'lb_Comisiones
        '
        Me.lb_Comisiones.AutoSize = True
        Me.lb_Comisiones.BackColor = System.Drawing.Color.Transparent
        Me.lb_Comisiones.Location = New System.Drawing.Point(221, 177)
        Me.lb_Comisiones.Name = "lb_Comisiones"
        Me.lb_Comisiones.Size = New System.Drawing.Size(74, 13)
        Me.lb_Comisiones.TabIndex = 91
        Me.lb_Comisiones.Text = "COMISIONES"
        '
        'lb_Abonos
        '
        Me.lb_Abonos.AutoSize = True
        Me.lb_Abonos.BackColor = System.Drawing.Color.Transparent
        Me.lb_Abonos.Location = New System.Drawing.Point(221, 212)
        Me.lb_Abonos.Name = "lb_Abonos"
        Me.lb_Abonos.Size = New System.Drawing.Size(52, 13)
        Me.lb_Abonos.TabIndex = 92
        Me.lb_Abonos.Text = "ABONOS"
        '
        'lb_AjusteDebito
        '
        Me.lb_AjusteDebito.AutoSize = True
        Me.lb_AjusteDebito.BackColor = System.Drawing.Color.Transparent
        Me.lb_AjusteDebito.Location = New System.Drawing.Point(221, 238)
        Me.lb_AjusteDebito.Name = "lb_AjusteDebito"
        Me.lb_AjusteDebito.Size = New System.Drawing.Size(91, 13)
        Me.lb_AjusteDebito.TabIndex = 93
        Me.lb_AjusteDebito.Text = "AJUSTE DÉBITO"
        '
        'lb_AjusteCredito
        '
        Me.lb_AjusteCredito.AutoSize = True
        Me.lb_AjusteCredito.BackColor = System.Drawing.Color.Transparent
        Me.lb_AjusteCredito.Location = New System.Drawing.Point(221, 225)
        Me.lb_AjusteCredito.Name = "lb_AjusteCredito"
        Me.lb_AjusteCredito.Size = New System.Drawing.Size(99, 13)
        Me.lb_AjusteCredito.TabIndex = 94
        Me.lb_AjusteCredito.Text = "AJUSTE CRÉDITO"
        '
        'lb_OtrosCargos
        '
        Me.lb_OtrosCargos.AutoSize = True
        Me.lb_OtrosCargos.BackColor = System.Drawing.Color.Transparent
        Me.lb_OtrosCargos.Location = New System.Drawing.Point(221, 251)
        Me.lb_OtrosCargos.Name = "lb_OtrosCargos"
        Me.lb_OtrosCargos.Size = New System.Drawing.Size(93, 13)
        Me.lb_OtrosCargos.TabIndex = 95
        Me.lb_OtrosCargos.Text = "OTROS CARGOS"
        '
        'lb_SaldoTotal
        '
        Me.lb_SaldoTotal.AutoSize = True
        Me.lb_SaldoTotal.BackColor = System.Drawing.Color.Transparent
        Me.lb_SaldoTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_SaldoTotal.Location = New System.Drawing.Point(221, 272)
        Me.lb_SaldoTotal.Name = "lb_SaldoTotal"
        Me.lb_SaldoTotal.Size = New System.Drawing.Size(92, 13)
        Me.lb_SaldoTotal.TabIndex = 96
        Me.lb_SaldoTotal.Text = "SALDO TOTAL"
        '
        'lb_VentasHastaHoy
        '
        Me.lb_VentasHastaHoy.AutoSize = True
        Me.lb_VentasHastaHoy.BackColor = System.Drawing.Color.Transparent
        Me.lb_VentasHastaHoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_VentasHastaHoy.ForeColor = System.Drawing.Color.Red
        Me.lb_VentasHastaHoy.Location = New System.Drawing.Point(221, 303)
        Me.lb_VentasHastaHoy.Name = "lb_VentasHastaHoy"
        Me.lb_VentasHastaHoy.Size = New System.Drawing.Size(131, 13)
        Me.lb_VentasHastaHoy.TabIndex = 97
        Me.lb_VentasHastaHoy.Text = "VENTAS HASTA HOY"
        '
        'lb_info_IdComercio
        '
        Me.lb_info_IdComercio.AutoSize = True
        Me.lb_info_IdComercio.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_IdComercio.Location = New System.Drawing.Point(417, 74)
        Me.lb_info_IdComercio.Name = "lb_info_IdComercio"
        Me.lb_info_IdComercio.Size = New System.Drawing.Size(39, 13)
        Me.lb_info_IdComercio.TabIndex = 98
        Me.lb_info_IdComercio.Text = "Label5"
        '
        'lb_info_SaldoInicial
        '
        Me.lb_info_SaldoInicial.AutoSize = True
        Me.lb_info_SaldoInicial.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_SaldoInicial.Location = New System.Drawing.Point(417, 105)
        Me.lb_info_SaldoInicial.Name = "lb_info_SaldoInicial"
        Me.lb_info_SaldoInicial.Size = New System.Drawing.Size(39, 13)
        Me.lb_info_SaldoInicial.TabIndex = 99
        Me.lb_info_SaldoInicial.Text = "Label6"
        '
        'lb_info_EntregaDinero
        '
        Me.lb_info_EntregaDinero.AutoSize = True
        Me.lb_info_EntregaDinero.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_EntregaDinero.Location = New System.Drawing.Point(417, 136)
        Me.lb_info_EntregaDinero.Name = "lb_info_EntregaDinero"
        Me.lb_info_EntregaDinero.Size = New System.Drawing.Size(39, 13)
        Me.lb_info_EntregaDinero.TabIndex = 100
        Me.lb_info_EntregaDinero.Text = "Label7"
        '
        'lb_info_pagos
        '
        Me.lb_info_pagos.AutoSize = True
        Me.lb_info_pagos.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_pagos.Location = New System.Drawing.Point(417, 164)
        Me.lb_info_pagos.Name = "lb_info_pagos"
        Me.lb_info_pagos.Size = New System.Drawing.Size(39, 13)
        Me.lb_info_pagos.TabIndex = 101
        Me.lb_info_pagos.Text = "Label8"
        '
        'lb_info_TotalCorte
        '
        Me.lb_info_TotalCorte.AutoSize = True
        Me.lb_info_TotalCorte.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_TotalCorte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_info_TotalCorte.Location = New System.Drawing.Point(417, 199)
        Me.lb_info_TotalCorte.Name = "lb_info_TotalCorte"
        Me.lb_info_TotalCorte.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_TotalCorte.TabIndex = 102
        Me.lb_info_TotalCorte.Text = "Label9"
        '
        'lb_info_idFactura
        '
        Me.lb_info_idFactura.AutoSize = True
        Me.lb_info_idFactura.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_idFactura.Location = New System.Drawing.Point(417, 89)
        Me.lb_info_idFactura.Name = "lb_info_idFactura"
        Me.lb_info_idFactura.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_idFactura.TabIndex = 103
        Me.lb_info_idFactura.Text = "Label10"
        '
        'lb_info_ValorCausado
        '
        Me.lb_info_ValorCausado.AutoSize = True
        Me.lb_info_ValorCausado.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_ValorCausado.Location = New System.Drawing.Point(417, 120)
        Me.lb_info_ValorCausado.Name = "lb_info_ValorCausado"
        Me.lb_info_ValorCausado.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_ValorCausado.TabIndex = 104
        Me.lb_info_ValorCausado.Text = "Label11"
        '
        'lb_info_DevolucionDinero
        '
        Me.lb_info_DevolucionDinero.AutoSize = True
        Me.lb_info_DevolucionDinero.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_DevolucionDinero.Location = New System.Drawing.Point(417, 150)
        Me.lb_info_DevolucionDinero.Name = "lb_info_DevolucionDinero"
        Me.lb_info_DevolucionDinero.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_DevolucionDinero.TabIndex = 105
        Me.lb_info_DevolucionDinero.Text = "Label12"
        '
        'lb_info_Comisiones
        '
        Me.lb_info_Comisiones.AutoSize = True
        Me.lb_info_Comisiones.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_Comisiones.Location = New System.Drawing.Point(417, 177)
        Me.lb_info_Comisiones.Name = "lb_info_Comisiones"
        Me.lb_info_Comisiones.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_Comisiones.TabIndex = 106
        Me.lb_info_Comisiones.Text = "Label13"
        '
        'lb_info_Abonos
        '
        Me.lb_info_Abonos.AutoSize = True
        Me.lb_info_Abonos.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_Abonos.Location = New System.Drawing.Point(417, 212)
        Me.lb_info_Abonos.Name = "lb_info_Abonos"
        Me.lb_info_Abonos.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_Abonos.TabIndex = 107
        Me.lb_info_Abonos.Text = "Label14"
        '
        'lb_info_AjusteCredito
        '
        Me.lb_info_AjusteCredito.AutoSize = True
        Me.lb_info_AjusteCredito.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_AjusteCredito.Location = New System.Drawing.Point(417, 225)
        Me.lb_info_AjusteCredito.Name = "lb_info_AjusteCredito"
        Me.lb_info_AjusteCredito.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_AjusteCredito.TabIndex = 108
        Me.lb_info_AjusteCredito.Text = "Label15"
        '
        'lb_info_AjusteDebito
        '
        Me.lb_info_AjusteDebito.AutoSize = True
        Me.lb_info_AjusteDebito.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_AjusteDebito.Location = New System.Drawing.Point(417, 238)
        Me.lb_info_AjusteDebito.Name = "lb_info_AjusteDebito"
        Me.lb_info_AjusteDebito.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_AjusteDebito.TabIndex = 109
        Me.lb_info_AjusteDebito.Text = "Label16"
        '
        'lb_info_OtrosCargos
        '
        Me.lb_info_OtrosCargos.AutoSize = True
        Me.lb_info_OtrosCargos.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_OtrosCargos.Location = New System.Drawing.Point(417, 251)
        Me.lb_info_OtrosCargos.Name = "lb_info_OtrosCargos"
        Me.lb_info_OtrosCargos.Size = New System.Drawing.Size(45, 13)
        Me.lb_info_OtrosCargos.TabIndex = 110
        Me.lb_info_OtrosCargos.Text = "Label17"
        '
        'lb_info_SaldoTotal
        '
        Me.lb_info_SaldoTotal.AutoSize = True
        Me.lb_info_SaldoTotal.BackColor = System.Drawing.Color.Transparent
        Me.lb_info_SaldoTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_info_SaldoTotal.Location = New System.Drawing.Point(417, 272)
        Me.lb_info_SaldoTotal.Name = "lb_info_SaldoTotal"
        Me.lb_info_SaldoTotal.Size = New System.Drawing.Size(52, 13)
        Me.lb_info_SaldoTotal.TabIndex = 111
        Me.lb_info_SaldoTotal.Text = "Label18"
        '
        'lb_infoVentasHastaHoy
        '
        Me.lb_infoVentasHastaHoy.AutoSize = True
        Me.lb_infoVentasHastaHoy.BackColor = System.Drawing.Color.Transparent
        Me.lb_infoVentasHastaHoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_infoVentasHastaHoy.ForeColor = System.Drawing.Color.Red
        Me.lb_infoVentasHastaHoy.Location = New System.Drawing.Point(417, 303)
        Me.lb_infoVentasHastaHoy.Name = "lb_infoVentasHastaHoy"
        Me.lb_infoVentasHastaHoy.Size = New System.Drawing.Size(38, 13)
        Me.lb_infoVentasHastaHoy.TabIndex = 112
        Me.lb_infoVentasHastaHoy.Text = "Label"
        '
        'lb_ClaveComercio
        '
        Me.lb_ClaveComercio.AutoSize = True
        Me.lb_ClaveComercio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_ClaveComercio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ClaveComercio.Location = New System.Drawing.Point(221, 354)
        Me.lb_ClaveComercio.Name = "lb_ClaveComercio"
        Me.lb_ClaveComercio.Size = New System.Drawing.Size(94, 13)
        Me.lb_ClaveComercio.TabIndex = 113
        Me.lb_ClaveComercio.Text = "Clave comercio"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(221, 387)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 13)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Confirmar clave comercio"
        '
        'txt_ClaveComercio
        '
        Me.txt_ClaveComercio.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_ClaveComercio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ClaveComercio.Location = New System.Drawing.Point(381, 347)
        Me.txt_ClaveComercio.MaxLength = 10
        Me.txt_ClaveComercio.Name = "txt_ClaveComercio"
        Me.txt_ClaveComercio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_ClaveComercio.Size = New System.Drawing.Size(121, 20)
        Me.txt_ClaveComercio.TabIndex = 1
        '
        'txt_conf_ClaveComercio
        '
        Me.txt_conf_ClaveComercio.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_conf_ClaveComercio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conf_ClaveComercio.Location = New System.Drawing.Point(381, 384)
        Me.txt_conf_ClaveComercio.MaxLength = 10
        Me.txt_conf_ClaveComercio.Name = "txt_conf_ClaveComercio"
        Me.txt_conf_ClaveComercio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_conf_ClaveComercio.Size = New System.Drawing.Size(121, 20)
        Me.txt_conf_ClaveComercio.TabIndex = 2
        '
        'lb_sin_facturas
        '
        Me.lb_sin_facturas.AutoSize = True
        Me.lb_sin_facturas.BackColor = System.Drawing.Color.Transparent
        Me.lb_sin_facturas.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_sin_facturas.Location = New System.Drawing.Point(12, 182)
        Me.lb_sin_facturas.Name = "lb_sin_facturas"
        Me.lb_sin_facturas.Size = New System.Drawing.Size(76, 31)
        Me.lb_sin_facturas.TabIndex = 117
        Me.lb_sin_facturas.Text = "label"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(-2, -5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(683, 31)
        Me.PictureBox3.TabIndex = 118
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(-17, 602)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(713, 31)
        Me.PictureBox1.TabIndex = 119
        Me.PictureBox1.TabStop = False
        '
        'RegistroAbono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(677, 631)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lb_sin_facturas)
        Me.Controls.Add(Me.txt_conf_ClaveComercio)
        Me.Controls.Add(Me.txt_ClaveComercio)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lb_ClaveComercio)
        Me.Controls.Add(Me.lb_infoVentasHastaHoy)
        Me.Controls.Add(Me.lb_info_SaldoTotal)
        Me.Controls.Add(Me.lb_info_OtrosCargos)
        Me.Controls.Add(Me.lb_info_AjusteDebito)
        Me.Controls.Add(Me.lb_info_AjusteCredito)
        Me.Controls.Add(Me.lb_info_Abonos)
        Me.Controls.Add(Me.lb_info_Comisiones)
        Me.Controls.Add(Me.lb_info_DevolucionDinero)
        Me.Controls.Add(Me.lb_info_ValorCausado)
        Me.Controls.Add(Me.lb_info_idFactura)
        Me.Controls.Add(Me.lb_info_TotalCorte)
        Me.Controls.Add(Me.lb_info_pagos)
        Me.Controls.Add(Me.lb_info_EntregaDinero)
        Me.Controls.Add(Me.lb_info_SaldoInicial)
        Me.Controls.Add(Me.lb_info_IdComercio)
        Me.Controls.Add(Me.lb_VentasHastaHoy)
        Me.Controls.Add(Me.lb_SaldoTotal)
        Me.Controls.Add(Me.lb_OtrosCargos)
        Me.Controls.Add(Me.lb_AjusteCredito)
        Me.Controls.Add(Me.lb_AjusteDebito)
        Me.Controls.Add(Me.lb_Abonos)
        Me.Controls.Add(Me.lb_Comisiones)
        Me.Controls.Add(Me.lb_DevolucionDinero)
        Me.Controls.Add(Me.lb_ValorCausado)
        Me.Controls.Add(Me.lb_IdFactura)
        Me.Controls.Add(Me.lb_TotalCorte)
        Me.Controls.Add(Me.lb_Pagos)
        Me.Controls.Add(Me.lb_EntregaDinero)
        Me.Controls.Add(Me.lb_SaldoInicial)
        Me.Controls.Add(Me.lb_IdComercio)
        Me.Controls.Add(Me.btn_aplicaPagoUltimaFactura)
        Me.Controls.Add(Me.lb_titulo_aplicarPagoUltimaFactura)
        Me.Controls.Add(Me.lb_titulo_principal)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt_valor)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistroAbono"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro Pago"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_valor As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lb_titulo_principal As System.Windows.Forms.Label
    Friend WithEvents lb_titulo_aplicarPagoUltimaFactura As System.Windows.Forms.Label
    Friend WithEvents btn_aplicaPagoUltimaFactura As System.Windows.Forms.Button
    Friend WithEvents lb_IdComercio As System.Windows.Forms.Label
    Friend WithEvents lb_SaldoInicial As System.Windows.Forms.Label
    Friend WithEvents lb_EntregaDinero As System.Windows.Forms.Label
    Friend WithEvents lb_Pagos As System.Windows.Forms.Label
    Friend WithEvents lb_TotalCorte As System.Windows.Forms.Label
    Friend WithEvents lb_IdFactura As System.Windows.Forms.Label
    Friend WithEvents lb_ValorCausado As System.Windows.Forms.Label
    Friend WithEvents lb_DevolucionDinero As System.Windows.Forms.Label
    Friend WithEvents lb_Comisiones As System.Windows.Forms.Label
    Friend WithEvents lb_Abonos As System.Windows.Forms.Label
    Friend WithEvents lb_AjusteDebito As System.Windows.Forms.Label
    Friend WithEvents lb_AjusteCredito As System.Windows.Forms.Label
    Friend WithEvents lb_OtrosCargos As System.Windows.Forms.Label
    Friend WithEvents lb_SaldoTotal As System.Windows.Forms.Label
    Friend WithEvents lb_VentasHastaHoy As System.Windows.Forms.Label
    Friend WithEvents lb_info_IdComercio As System.Windows.Forms.Label
    Friend WithEvents lb_info_SaldoInicial As System.Windows.Forms.Label
    Friend WithEvents lb_info_EntregaDinero As System.Windows.Forms.Label
    Friend WithEvents lb_info_pagos As System.Windows.Forms.Label
    Friend WithEvents lb_info_TotalCorte As System.Windows.Forms.Label
    Friend WithEvents lb_info_idFactura As System.Windows.Forms.Label
    Friend WithEvents lb_info_ValorCausado As System.Windows.Forms.Label
    Friend WithEvents lb_info_DevolucionDinero As System.Windows.Forms.Label
    Friend WithEvents lb_info_Comisiones As System.Windows.Forms.Label
    Friend WithEvents lb_info_Abonos As System.Windows.Forms.Label
    Friend WithEvents lb_info_AjusteCredito As System.Windows.Forms.Label
    Friend WithEvents lb_info_AjusteDebito As System.Windows.Forms.Label
    Friend WithEvents lb_info_OtrosCargos As System.Windows.Forms.Label
    Friend WithEvents lb_info_SaldoTotal As System.Windows.Forms.Label
    Friend WithEvents lb_infoVentasHastaHoy As System.Windows.Forms.Label
    Friend WithEvents lb_ClaveComercio As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_ClaveComercio As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_ClaveComercio As System.Windows.Forms.TextBox
    Friend WithEvents lb_sin_facturas As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
