''' <summary>
''' Holds the state of one session as a plain data object. Each private field has exactly one public
''' read/write property, which stores and returns the value unchanged, with no checks, conversion or
''' side effects. BRSAVSesion passes instances into the BASAVSesion lookup, create, update and
''' delete calls and gets instances back from them, so this object is what those calls exchange.
''' Nothing is shared between instances.
''' </summary>
Public Class BOSAVSesion

    ''' <summary>
    ''' The constructor sets nothing. Until a value is assigned, the Long fields read 0, the Date
    ''' fields read Date.MinValue, the String fields read Nothing rather than an empty string, and
    ''' the Boolean fields read False.
    ''' </summary>
    Public Sub New()
        'default constructor

    End Sub

    'Atributos
    Private m_nSesionNum As Long
    Private m_nSesionId As Long
    ''' <summary>
    ''' Inicio and UltimoAcceso are full Date values that include the time of day. If a caller sets
    ''' only one of them, the other stays at Date.MinValue.
    ''' </summary>
    Private m_dtInicio As Date
    Private m_dtUltimoAcceso As Date
    ''' <summary>
    ''' UserId, Usuario, Tipo, NivelAcceso, NumAcceso, Cliente, Cia, Vendedor and RepZona have the
    ''' same names and types as fields in BOSAVUsuario. They are separate storage, and nothing in
    ''' either class copies values from one object to the other.
    ''' </summary>
    Private m_strUserId As String
    Private m_strUsuario As String
    Private m_strTipo As String
    Private m_strRed As String
    Private m_strOficina As String
    Private m_strNivelAcceso As String
    Private m_nNumAcceso As Long
    ''' <summary>
    ''' Modulo and SubModulo are free strings here. BRSAVSesion.SesionExpirada takes the same pair
    ''' as its own arguments and does not read them from this object.
    ''' </summary>
    Private m_strModulo As String
    ''' <summary>
    ''' The IP text is stored as given, and no format is checked.
    ''' </summary>
    Private m_strIP As String
    Private m_strSubModulo As String
    Private m_strCliente As String
    Private m_strCia As String
    Private m_nNoMensajesExito As Long
    ''' <summary>
    ''' ClienteF is kept apart from Cliente, so setting one leaves the other unchanged.
    ''' </summary>
    Private m_strClienteF As String
    Private m_BoolVendedor As Boolean
    Private m_BoolRepZona As Boolean

    'propiedades
    Public Property SesionNum() As Long
        Set(ByVal Value As Long)
            m_nSesionNum = Value
        End Set
        Get
            ' Each getter assigns to the property name, which is VB's implicit return value,
            ' instead of using Return. The result is the same.
            SesionNum = m_nSesionNum
        End Get
    End Property
    Public Property SesionId() As Long
        Set(ByVal Value As Long)
            m_nSesionId = Value
        End Set
        Get
            SesionId = m_nSesionId
        End Get
    End Property
    Public Property Inicio() As Date
        Set(ByVal Value As Date)
            m_dtInicio = Value
        End Set
        Get
            Inicio = m_dtInicio
        End Get
    End Property
    Public Property UltimoAcceso() As Date
        Set(ByVal Value As Date)
            m_dtUltimoAcceso = Value
        End Set
        Get
            UltimoAcceso = m_dtUltimoAcceso
        End Get
    End Property
    Public Property UserId() As String
        Set(ByVal Value As String)
            m_strUserId = Value
        End Set
        Get
            UserId = m_strUserId
        End Get
    End Property
    Public Property Usuario() As String
        Set(ByVal Value As String)
            m_strUsuario = Value
        End Set
        Get
            Usuario = m_strUsuario
        End Get
    End Property
    Public Property Tipo() As String
        Set(ByVal Value As String)
            m_strTipo = Value
        End Set
        Get
            Tipo = m_strTipo
        End Get
    End Property
    Public Property Red() As String
        Set(ByVal Value As String)
            m_strRed = Value
        End Set
        Get
            Red = m_strRed
        End Get
    End Property
    Public Property Oficina() As String
        Set(ByVal Value As String)
            m_strOficina = Value
        End Set
        Get
            Oficina = m_strOficina
        End Get
    End Property
    Public Property NivelAcceso() As String
        Set(ByVal Value As String)
            m_strNivelAcceso = Value
        End Set
        Get
            NivelAcceso = m_strNivelAcceso
        End Get
    End Property
    Public Property NumAcceso() As Long
        Set(ByVal Value As Long)
            m_nNumAcceso = Value
        End Set
        Get
            NumAcceso = m_nNumAcceso
        End Get
    End Property
    Public Property Modulo() As String
        Set(ByVal Value As String)
            m_strModulo = Value
        End Set
        Get
            Modulo = m_strModulo
        End Get
    End Property
    Public Property IP() As String
        Set(ByVal Value As String)
            m_strIP = Value
        End Set
        Get
            IP = m_strIP
        End Get
    End Property
    Public Property SubModulo() As String
        Set(ByVal Value As String)
            m_strSubModulo = Value
        End Set
        Get
            SubModulo = m_strSubModulo
        End Get
    End Property
    Public Property Cliente() As String
        Set(ByVal Value As String)
            m_strCliente = Value
        End Set
        Get
            Cliente = m_strCliente
        End Get
    End Property
    Public Property Cia() As String
        Set(ByVal Value As String)
            m_strCia = Value
        End Set
        Get
            Cia = m_strCia
        End Get
    End Property
    Public Property NoMensajesExito() As Long
        Set(ByVal Value As Long)
            m_nNoMensajesExito = Value
        End Set
        Get
            NoMensajesExito = m_nNoMensajesExito
        End Get
    End Property
    Public Property ClienteF() As String
        Set(ByVal Value As String)
            m_strClienteF = Value
        End Set
        Get
            ClienteF = m_strClienteF
        End Get
    End Property
    Public Property Vendedor() As Boolean
        Set(ByVal Value As Boolean)
            m_BoolVendedor = Value
        End Set
        Get
            Vendedor = m_BoolVendedor
        End Get
    End Property
    Public Property RepZona() As Boolean
        Set(ByVal Value As Boolean)
            m_BoolRepZona = Value
        End Set
        Get
            RepZona = m_BoolRepZona
        End Get
    End Property

End Class
