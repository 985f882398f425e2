''' <summary>
''' Holds a set of text values and one byte array as a plain container with no logic of its own.
''' Callers fill it through the setters and read it back through the getters. Nothing here
''' validates, formats or links one field to another, so the properties can be called in any order.
''' There is no constructor, so every field is Nothing until assigned, and a getter returns Nothing
''' for any value never set. The upper group of properties is typed String, while the lower group
''' has no declared type and so exchanges values as Object.
''' </summary>
Public Class Tiquete
    ''' <summary>
    ''' Each field is read and written only through its matching property below, and each setter
    ''' stores exactly what it is given.
    ''' </summary>
    Private mEncabezado As String
    Private mPiedepagina As String
    Private mInstrucciones As String
    Private mCuerpo As String
    Private mId As String

    ''' <summary>
    ''' This is the only field that is not text. It is exposed through Huella, whose untyped setter
    ''' must receive a Byte array or Nothing, because any other value fails the conversion to Byte()
    ''' at run time.
    ''' </summary>
    Private mHuella() As Byte
    Private mSerie As String
    Private mNumero As String
    Private mNumeroStr As String
    Private mLoteria As String
    Private mSorteo As String
    Private mFechaSorteo As String
    Private mSerieStr As String
    Private mValor As String
    Private mFraccion As String
    Private mSerieAlfanumerica As String
    Private mConvenio As String
    Private mUsuario As String
    Private mCodigoConvenio As String
    Private mFecha As String
    Private mReferencia1 As String
    Private mReferencia2 As String
    Private mIdRecaudo As String
    Private mHora As String
    Private mTerminal As String
    Private mSubsidiario As String
    Private mDocumento As String

    ''' <summary>
    ''' The properties from here through SerieAlfanumerica are typed String, so callers get and set
    ''' text directly with no conversion.
    ''' </summary>
    Public Property Subsidiario() As String
        Get
            Return mSubsidiario
        End Get
        Set(ByVal value As String)
            mSubsidiario = value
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
    Public Property Terminal() As String
        Get
            Return mTerminal
        End Get
        Set(ByVal value As String)
            mTerminal = value
        End Set
    End Property
    Public Property Hora() As String
        Get
            Return mHora
        End Get
        Set(ByVal value As String)
            mHora = value
        End Set
    End Property
    Public Property IdRecaudo() As String
        Get
            Return mIdRecaudo
        End Get
        Set(ByVal value As String)
            mIdRecaudo = value
        End Set
    End Property
    Public Property Referencia2() As String
        Get
            Return mReferencia2
        End Get
        Set(ByVal value As String)
            mReferencia2 = value
        End Set
    End Property
    Public Property Referencia1() As String
        Get
            Return mReferencia1
        End Get
        Set(ByVal value As String)
            mReferencia1 = value
        End Set
    End Property
    Public Property Fecha() As String
        Get
            Return mFecha
        End Get
        Set(ByVal value As String)
            mFecha = value
        End Set
    End Property
    Public Property Convenio() As String
        Get
            Return mConvenio
        End Get
        Set(ByVal value As String)
            mConvenio = value
        End Set
    End Property
    Public Property Usuario() As String
        Get
            Return mUsuario
        End Get
        Set(ByVal value As String)
            mUsuario = value
        End Set
    End Property
    Public Property CodigoConvenio() As String
        Get
            Return mCodigoConvenio
        End Get
        Set(ByVal value As String)
            mCodigoConvenio = value
        End Set
    End Property
    Public Property Fraccion() As String
        Get
            Return mFraccion
        End Get
        Set(ByVal value As String)
            mFraccion = value
        End Set
    End Property
    Public Property SerieAlfanumerica() As String
        Get
            Return mSerieAlfanumerica
        End Get
        Set(ByVal value As String)
            mSerieAlfanumerica = value
        End Set
    End Property
    ''' <summary>
    ''' From here on the properties have no As clause, so they take and return Object. The setter
    ''' converts the incoming value to String when storing it, and a value with no String conversion
    ''' throws at run time. Callers compiled with Option Strict On must cast the result they read.
    ''' </summary>
    Public Property Valor()
        Get
            Return mValor
        End Get
        Set(ByVal value)
            mValor = value
        End Set
    End Property
    ''' <summary>
    ''' Numero and NumeroStr are stored independently, as are Serie and SerieStr. Setting one does
    ''' not update its partner, so callers must keep each pair in step themselves.
    ''' </summary>
    Public Property Numero()
        Get
            Return mNumero
        End Get
        Set(ByVal value)
            mNumero = value
        End Set
    End Property
    Public Property Serie()
        Get
            Return mSerie
        End Get
        Set(ByVal value)
            mSerie = value
        End Set
    End Property
    Public Property NumeroStr()
        Get
            Return mNumeroStr
        End Get
        Set(ByVal value)
            mNumeroStr = value
        End Set
    End Property
    Public Property Loteria()
        Get
            Return mLoteria
        End Get
        Set(ByVal value)
            mLoteria = value
        End Set
    End Property
    Public Property Sorteo()
        Get
            Return mSorteo
        End Get
        Set(ByVal value)
            mSorteo = value
        End Set
    End Property
    Public Property FechaSorteo()
        Get
            Return mFechaSorteo
        End Get
        Set(ByVal value)
            mFechaSorteo = value
        End Set
    End Property
    Public Property SerieStr()
        Get
            Return mSerieStr
        End Get
        Set(ByVal value)
            mSerieStr = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the same array instance it was given, so later changes a caller makes to those bytes
    ''' also show through this property.
    ''' </summary>
    Public Property Huella()
        Get
            Return mHuella
        End Get
        Set(ByVal value)
            mHuella = value
        End Set
    End Property
    Public Property Encabezado()
        Get
            Return mEncabezado
        End Get
        Set(ByVal value)
            mEncabezado = value
        End Set
    End Property
    Public Property Id()
        Get
            Return mId
        End Get
        Set(ByVal value)
            mId = value
        End Set
    End Property
    Public Property Piedepagina()
        Get
            Return mPiedepagina
        End Get
        Set(ByVal value)
            mPiedepagina = value
        End Set
    End Property
    ''' <summary>
    ''' This property reads and writes mInstrucciones; callers must use the name Intrucciones
    ''' exactly as it is spelled here.
    ''' </summary>
    Public Property Intrucciones()
        Get
            Return mInstrucciones
        End Get
        Set(ByVal value)
            mInstrucciones = value
        End Set
    End Property
    Public Property Cuerpo()
        Get
            Return mCuerpo
        End Get
        Set(ByVal value)
            mCuerpo = value
        End Set
    End Property

End Class
