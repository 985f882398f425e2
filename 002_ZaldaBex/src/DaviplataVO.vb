''' <summary>
''' Carries eight string values, each behind a plain get/set property over an m-prefixed private
''' field. Nothing is parsed, checked or converted, and no property reads another, so whatever a
''' caller assigns is returned unchanged.
''' </summary>
Public Class DaviplataVO

    Private mTipoProducto As String
    Private mDaviplata As String
    Private mValor As String
    Private mTipoDocumento As String
    Private mDocumento As String
    Private mCelularDepositante As String

    ''' <summary>
    ''' The _Str fields sit beside TipoDocumento and TipoProducto, but no code here links a value to
    ''' its _Str partner. A caller has to set both when both are needed.
    ''' </summary>
    Private mTipoDocumento_Str As String
    Private mTipoProducto_Str As String

    Public Property TipoProducto() As String
        Get
            Return mTipoProducto
        End Get
        Set(ByVal value As String)
            mTipoProducto = value
        End Set
    End Property

    Public Property Daviplata() As String
        Get
            Return mDaviplata
        End Get
        Set(ByVal value As String)
            mDaviplata = value
        End Set
    End Property

    ''' <summary>
    ''' Valor is kept as text; no numeric parsing or range check happens in this class.
    ''' </summary>
    Public Property Valor() As String
        Get
            Return mValor
        End Get
        Set(ByVal value As String)
            mValor = value
        End Set
    End Property

    Public Property TipoDocumento() As String
        Get
            Return mTipoDocumento
        End Get
        Set(ByVal value As String)
            mTipoDocumento = value
        End Set
    End Property

    Public Property Documento() As String
        Get
            Return mDocumento
        End Get
        Set(ByVal value As String)
            mDocumento = value
        End Set
    End Property

    Public Property CelularDepositante() As String
        Get
            Return mCelularDepositante
        End Get
        Set(ByVal value As String)
            mCelularDepositante = value
        End Set
    End Property

    Public Property TipoDocumento_Str() As String
        Get
            Return mTipoDocumento_Str
        End Get
        Set(ByVal value As String)
            mTipoDocumento_Str = value
        End Set
    End Property

    Public Property TipoProducto_Str() As String
        Get
            Return mTipoProducto_Str
        End Get
        Set(ByVal value As String)
            mTipoProducto_Str = value
        End Set
    End Property

End Class
