Public Class TiqueteAsistencia

    Public Property Subsidiario As String
        Set(value As String)
            mSubsidiario = value
        End Set
        Get

            Return mSubsidiario

        End Get
    End Property

    Public Property Documento As String
        Set(value As String)
            mDocumento = value
        End Set
        Get

            Return mDocumento

        End Get
    End Property

    Public Property Terminal As String
        Set(value As String)
            mTerminal = value
        End Set
        Get

            Return mTerminal

        End Get
    End Property

    Public Property Hora As String
        Set(value As String)
            mHora = value
        End Set
        Get

            Return mHora

        End Get
    End Property

    Public Property IdRecaudo As String
        Set(value As String)
            mIdRecaudo = value
        End Set
        Get

            Return mIdRecaudo

        End Get
    End Property

    Public Property Referencia2 As String
        Set(value As String)
            mReferencia2 = value
        End Set
        Get

            Return mReferencia2

        End Get
    End Property

    Public Property Referencia1 As String
        Set(value As String)
            mReferencia1 = value
        End Set
        Get

            Return mReferencia1

        End Get
    End Property

    Public Property Fecha As String
        Set(value As String)
            mFecha = value
        End Set
        Get

            Return mFecha

        End Get
    End Property

    Public Property Convenio As String
        Set(value As String)
            mConvenio = value
        End Set
        Get

            Return mConvenio

        End Get
    End Property

    Public Property Usuario As String
        Set(value As String)
            mUsuario = value
        End Set
        Get

            Return mUsuario

        End Get
    End Property

    Public Property CodigoConvenio As String
        Set(value As String)
            mCodigoConvenio = value
        End Set
        Get

            Return mCodigoConvenio

        End Get
    End Property

    Public Property Fraccion As String
        Set(value As String)
            mFraccion = value
        End Set
        Get

            Return mFraccion

        End Get
    End Property

    Public Property SerieAlfanumerica As String
        Set(value As String)
            mSerieAlfanumerica = value
        End Set
        Get

            Return mSerieAlfanumerica

        End Get
    End Property

    Public Property Valor
        Set(value)
            mValor = value
        End Set
        Get

            Return mValor

        End Get
    End Property

    Public Property Numero
        Set(value)
            mNumero = value
        End Set
        Get

            Return mNumero

        End Get
    End Property

    Public Property Serie
        Set(value)
            mSerie = value
        End Set
        Get

            Return mSerie

        End Get
    End Property

    Public Property NumeroStr
        Set(value)
            mNumeroStr = value
        End Set
        Get

            Return mNumeroStr

        End Get
    End Property

    Public Property Loteria
        Set(value)
            mLoteria = value
        End Set
        Get

            Return mLoteria

        End Get
    End Property

    Public Property Sorteo
        Set(value)
            mSorteo = value
        End Set
        Get

            Return mSorteo

        End Get
    End Property

    Public Property FechaSorteo
        Set(value)
            mFechaSorteo = value
        End Set
        Get

            Return mFechaSorteo

        End Get
    End Property

    Public Property SerieStr
        Set(value)
            mSerieStr = value
        End Set
        Get

            Return mSerieStr

        End Get
    End Property

    Public Property Huella
        Set(value)
            mHuella = value
        End Set
        Get

            Return mHuella

        End Get
    End Property

    Public Property Encabezado
        Set(value)
            mEncabezado = value
        End Set
        Get

            Return mEncabezado

        End Get
    End Property

    Public Property Id
        Set(value)
            mId = value
        End Set
        Get

            Return mId

        End Get
    End Property

    Public Property Piedepagina
        Set(value)
            mPiedepagina = value
        End Set
        Get

            Return mPiedepagina

        End Get
    End Property

    Public Property Intrucciones
        Set(value)
            mInstrucciones = value
        End Set
        Get

            Return mInstrucciones

        End Get
    End Property

    Public Property Cuerpo
        Set(value)
            mCuerpo = value
        End Set
        Get

            Return mCuerpo

        End Get
    End Property

    Private mEncabezado, mPiedepagina, mInstrucciones, mCuerpo, mId As String
    Private mHuella() As Byte

    'atributos adicionales para pine
    Private mSerie, mNumero, mNumeroStr, mLoteria, mSorteo, mFechaSorteo, mSerieStr As String

    'atributos adicionales para recaudo (PinRecaudo, PagoSoat)
    Private mValor, mFraccion, mSerieAlfanumerica, mConvenio, mUsuario, mCodigoConvenio, mFecha, mReferencia1, mReferencia2, mIdRecaudo, mHora As String


    'atributos para dispersion efectivo

    Private mTerminal, mSubsidiario, mDocumento As String

End Class

Public Class TiqueteDispersion

    Property Ciudad As String
        Set(value As String)
            mCiudad = value
        End Set
        Get
            Return mCiudad
        End Get
    End Property

    Property Destino As String
        Set(value As String)
            mDestino = value
        End Set
        Get
            Return mDestino
        End Get
    End Property

    Property Valor As String
        Set(value As String)
            mValor = value
        End Set
        Get
            Return mValor
        End Get
    End Property

    Property Fecha As String
        Set(value As String)
            mFecha = value
        End Set
        Get
            Return mFecha
        End Get
    End Property

    Property IdTransaccion As String
        Set(value As String)
            mIdTransaccion = value
        End Set
        Get
            Return mIdTransaccion
        End Get
    End Property

    Property CentroAcopio As String
        Set(value As String)
            mCentroAcopio = value
        End Set
        Get
            Return mCentroAcopio
        End Get
    End Property

    Private mDestino, mValor, mFecha, mIdTransaccion, mCentroAcopio, mCiudad As String

End Class
