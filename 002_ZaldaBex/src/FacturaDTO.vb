''' <summary>
''' Holds one record of eight string values with no logic: each property reads and writes its own
''' private field directly, without validation, trimming or conversion.
''' </summary>
Public Class FacturaDTO
#Region "Attributes"
    ''' <summary>
    ''' Fields start as Nothing, so a property read before being set returns Nothing rather than an
    ''' empty string.
    ''' </summary>
    Dim vCeluar As String
    Dim vIdTransaccion As String
    Dim vConvenio As String
    Dim vReferencia1 As String
    Dim vReferencia2 As String
    Dim vFecha As String
    Dim vValor As String
    Dim vEstado As String
#End Region

#Region "Properties"
    Public Property celular() As String
        Get
            Return vCeluar
        End Get
        Set(ByVal value As String)
            vCeluar = value
        End Set
    End Property

    Public Property idTransaccion() As String
        Get
            Return vIdTransaccion
        End Get
        Set(ByVal value As String)
            vIdTransaccion = value
        End Set
    End Property
    Public Property Convenio() As String
        Get
            Return vConvenio
        End Get
        Set(ByVal value As String)
            vConvenio = value
        End Set
    End Property
    Public Property Referencia1() As String
        Get
            Return vReferencia1
        End Get
        Set(ByVal value As String)
            vReferencia1 = value
        End Set
    End Property
    Public Property Referencia2() As String
        Get
            Return vReferencia2
        End Get
        Set(ByVal value As String)
            vReferencia2 = value
        End Set
    End Property
    ''' <summary>
    ''' Fecha is text, not a date, so parsing and format checks fall to whoever reads it.
    ''' </summary>
    Public Property Fecha() As String
        Get
            Return vFecha
        End Get
        Set(ByVal value As String)
            vFecha = value
        End Set
    End Property
    ''' <summary>
    ''' Valor is also text; callers must convert it before arithmetic or ordering, since as strings
    ''' "100" sorts before "9".
    ''' </summary>
    Public Property Valor() As String
        Get
            Return vValor
        End Get
        Set(ByVal value As String)
            vValor = value
        End Set
    End Property
    ''' <summary>
    ''' Any string is accepted here; no set of allowed values is enforced.
    ''' </summary>
    Public Property Estado() As String
        Get
            Return vEstado
        End Get
        Set(ByVal value As String)
            vEstado = value
        End Set
    End Property
#End Region
End Class
