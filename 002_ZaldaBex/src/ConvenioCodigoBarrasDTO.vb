''' <summary>
''' Holds a set of string values for one barcode-linked agreement record, each kept in a private
''' field and exposed through a read/write property that stores and returns the value unchanged,
''' with no validation or conversion. The only computed member is ValorFormateado, which reads the
''' text in valor as a number and returns it as a currency-style string.
''' </summary>
Public Class ConvenioCodigoBarrasDTO
    Private _IAC As String
    Private _description As String
    Private _validaFecha As String
    Private _tipoCuentaDestino As String
    Private _cuentaDestino As String
    Private _nombreReferencia1 As String
    Private _nombreReferencia2 As String
    Private _referencia1 As String
    Private _referencia2 As String
    Private _fecha As String
    ''' <summary>
    ''' Kept as text, like the date and account fields. ValorFormateado is the only member that
    ''' reads it as a number, so any string is accepted here.
    ''' </summary>
    Private _valor As String
    Private _formato As String
    Private _codigoEntidad As String
    Private _codigoOficina As String
    Private _codigoConvenio As String
    Private _tipoCuentaRecaudadora As String
    Private _cuentaRecaudadora As String

    ''' <summary>
    ''' All fields start as Nothing, so every property returns Nothing until it is assigned.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Property IAC() As String
        Set(ByVal value As String)
            _IAC = value
        End Set
        Get
            Return _IAC
        End Get
    End Property

    Public Property tipoCuentaRecaudadora() As String
        Set(ByVal value As String)
            _tipoCuentaRecaudadora = value
        End Set
        Get
            Return _tipoCuentaRecaudadora
        End Get
    End Property
    Public Property cuentaRecaudadora() As String
        Set(ByVal value As String)
            _cuentaRecaudadora = value
        End Set
        Get
            Return _cuentaRecaudadora
        End Get
    End Property

    Public Property codigoConvenio() As String
        Set(ByVal value As String)
            _codigoConvenio = value
        End Set
        Get
            Return _codigoConvenio
        End Get
    End Property
    Public Property codigoEntidad() As String
        Set(ByVal value As String)
            _codigoEntidad = value
        End Set
        Get
            Return _codigoEntidad
        End Get
    End Property
    Public Property codigoOficina() As String
        Set(ByVal value As String)
            _codigoOficina = value
        End Set
        Get
            Return _codigoOficina
        End Get
    End Property

    ''' <summary>
    ''' The public name descripcion is backed by the field _description, so searches for one name
    ''' will not find the other.
    ''' </summary>
    Public Property descripcion() As String
        Set(ByVal value As String)
            _description = value
        End Set
        Get
            Return _description
        End Get
    End Property
    Public Property validaFecha() As String
        Set(ByVal value As String)
            _validaFecha = value
        End Set
        Get
            Return _validaFecha
        End Get
    End Property
    Public Property tipoCuentaDestino() As String
        Set(ByVal value As String)
            _tipoCuentaDestino = value
        End Set
        Get
            Return _tipoCuentaDestino
        End Get
    End Property
    Public Property cuentaDestino() As String
        Set(ByVal value As String)
            _cuentaDestino = value
        End Set
        Get
            Return _cuentaDestino
        End Get
    End Property
    Public Property nombreReferencia2() As String
        Set(ByVal value As String)
            _nombreReferencia2 = value
        End Set
        Get
            Return _nombreReferencia2
        End Get
    End Property
    Public Property nombreReferencia1() As String
        Set(ByVal value As String)
            _nombreReferencia1 = value
        End Set
        Get
            Return _nombreReferencia1
        End Get
    End Property
    Public Property referencia1() As String
        Set(ByVal value As String)
            _referencia1 = value
        End Set
        Get
            Return _referencia1
        End Get
    End Property
    Public Property referencia2() As String
        Set(ByVal value As String)
            _referencia2 = value
        End Set
        Get
            Return _referencia2
        End Get
    End Property
    Public Property fecha() As String
        Set(ByVal value As String)
            _fecha = value
        End Set
        Get
            Return _fecha
        End Get
    End Property
    Public Property valor() As String
        Set(ByVal value As String)
            _valor = value
        End Set
        Get
            Return _valor
        End Get
    End Property
    Public Property formato() As String
        Set(ByVal value As String)
            _formato = value
        End Set
        Get
            Return _formato
        End Get
    End Property
    ''' <summary>
    ''' Val reads the leading numeric part of valor using "." as the decimal separator regardless of
    ''' culture, and stops at the first character it cannot use. For example, "12abc" gives 12, and
    ''' "1234567.891" gives 1234567.891. Format then rounds to two decimals behind a literal "$ "
    ''' prefix. Because "#" places are optional, trailing zeros are dropped, so "5.50" becomes "$
    ''' 5.5". Group and decimal marks in the output follow the current culture, so "1234567.891"
    ''' becomes "$ 1,234,567.89" under en-US.
    ''' </summary>
    Public Function ValorFormateado() As String
        Dim salida As String
        Dim tmpVal As Double = Val(valor)
        salida = Format(tmpVal, "$ ###,###,###.##")
        Return salida
    End Function
End Class
