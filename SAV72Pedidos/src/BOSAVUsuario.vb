''' <summary>
''' Carries one user account record as a plain data object. Every private field has a matching
''' public read/write property that stores and returns the value without checks, conversion or side
''' effects. The values range from UserId and the NivelAcceso pair, through the FechaAlta and
''' UltimoCambio audit values and who captured them, to per-user settings such as Caja,
''' SerieDefault, NivelInventario and Formula. No member reads or writes storage, so the object only
''' carries values between the layers that fill and consume it.
''' </summary>
Public Class BOSAVUsuario
    ''' <summary>
    ''' The empty constructor leaves strings as Nothing, numbers at 0, dates at Date.MinValue and
    ''' Booleans False. A caller must therefore set every value it later relies on.
    ''' </summary>
    Public Sub New()
    End Sub

    'atributos
    Private m_strUserId As String
    Private m_strUsuario As String
    Private m_strTipo As String
    Private m_nNumAcceso As Long
    ''' <summary>
    ''' Bitacora and Activado are Long, not Boolean, and their setters accept any Long. Code that
    ''' tests them must decide for itself which numbers count as on.
    ''' </summary>
    Private m_nBitacora As Long
    Private m_nActivado As Long
    Private m_strNivelAcceso As String
    Private m_dtFechaAlta As Date
    Private m_dtUltimoCambio As Date
    ''' <summary>
    ''' The last access is split across two Date fields, UltimoAccesoFecha and UltimoAccesoHora, in
    ''' the same way as FechaAlta/FechaAltaHora and UltimoCambio/UltimoCambioHora. Each field is set
    ''' on its own, and nothing here combines a pair or keeps it consistent.
    ''' </summary>
    Private m_dtUltimoAccesoFecha As Date
    Private m_dtUltimoAccesoHora As Date
    ''' <summary>
    ''' PasswordInterno is an ordinary String, and its getter returns exactly what was set.
    ''' </summary>
    Private m_strPasswordInterno As String
    ''' <summary>
    ''' Capturo and CapturoCambio are free strings kept alongside FechaAlta and UltimoCambio. No
    ''' link between a name and its date is enforced.
    ''' </summary>
    Private m_strCapturo As String
    Private m_strCapturoCambio As String
    Private m_dtFechaAltaHora As Date
    Private m_dtUltimoCambioHora As Date
    ''' <summary>
    ''' Caja and NivelInventario are Integer and Formula is Long, so a value must fit those types
    ''' before it is assigned.
    ''' </summary>
    Private m_nCaja As Integer
    Private m_strSerieDefault As String
    Private m_nNivelInventario As Integer
    Private m_nFormula As Long
    Private m_strCia As String
    ''' <summary>
    ''' NivelAcceso2 is a second string, separate from NivelAcceso, so setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Private m_strNivelAcceso2 As String
    ''' <summary>
    ''' Cliente, Cia, Vendedor and RepZona share names and types with BOSAVSesion properties but are
    ''' separate storage. Nothing here copies one object into the other.
    ''' </summary>
    Private m_strCliente As String
    Private m_BoolVendedor As Boolean
    Private m_BoolRepZona As Boolean

    'propiedades
    Public Property UserId() As String
        Set(ByVal Value As String)
            m_strUserId = Value
        End Set
        Get
            ' As in every getter here, the value is returned by assigning to the property name
            ' rather than with Return.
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
    Public Property NumAcceso() As Long
        Set(ByVal Value As Long)
            m_nNumAcceso = Value
        End Set
        Get
            NumAcceso = m_nNumAcceso
        End Get
    End Property
    Public Property Bitacora() As Long
        Set(ByVal Value As Long)
            m_nBitacora = Value
        End Set
        Get
            Bitacora = m_nBitacora
        End Get
    End Property
    Public Property Activado() As Long
        Set(ByVal Value As Long)
            m_nActivado = Value
        End Set
        Get
            Activado = m_nActivado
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
    Public Property FechaAlta() As Date
        Set(ByVal Value As Date)
            m_dtFechaAlta = Value
        End Set
        Get
            FechaAlta = m_dtFechaAlta
        End Get
    End Property
    Public Property UltimoCambio() As Date
        Set(ByVal Value As Date)
            m_dtUltimoCambio = Value
        End Set
        Get
            UltimoCambio = m_dtUltimoCambio
        End Get
    End Property
    Public Property UltimoAccesoFecha() As Date
        Set(ByVal Value As Date)
            m_dtUltimoAccesoFecha = Value
        End Set
        Get
            UltimoAccesoFecha = m_dtUltimoAccesoFecha
        End Get
    End Property
    Public Property UltimoAccesoHora() As Date
        Set(ByVal Value As Date)
            m_dtUltimoAccesoHora = Value
        End Set
        Get
            UltimoAccesoHora = m_dtUltimoAccesoHora
        End Get
    End Property
    Public Property PasswordInterno() As String
        Set(ByVal Value As String)
            m_strPasswordInterno = Value
        End Set
        Get
            PasswordInterno = m_strPasswordInterno
        End Get
    End Property
    Public Property Capturo() As String
        Set(ByVal Value As String)
            m_strCapturo = Value
        End Set
        Get
            Capturo = m_strCapturo
        End Get
    End Property
    Public Property CapturoCambio() As String
        Set(ByVal Value As String)
            m_strCapturoCambio = Value
        End Set
        Get
            CapturoCambio = m_strCapturoCambio
        End Get
    End Property
    Public Property FechaAltaHora() As Date
        Set(ByVal Value As Date)
            m_dtFechaAltaHora = Value
        End Set
        Get
            FechaAltaHora = m_dtFechaAltaHora
        End Get
    End Property
    Public Property UltimoCambioHora() As Date
        Set(ByVal Value As Date)
            m_dtUltimoCambioHora = Value
        End Set
        Get
            UltimoCambioHora = m_dtUltimoCambioHora
        End Get
    End Property
    ''' <summary>
    ''' A Long value must be converted to Integer before this setter runs. For example, 3000000000
    ''' is above 2147483647, so that conversion fails and nothing is stored.
    ''' </summary>
    Public Property Caja() As Integer
        Set(ByVal Value As Integer)
            m_nCaja = Value
        End Set
        Get
            Caja = m_nCaja
        End Get
    End Property
    ''' <summary>
    ''' An unset SerieDefault is Nothing, not an empty string, which matters to callers that compare
    ''' it with "".
    ''' </summary>
    Public Property SerieDefault() As String
        Set(ByVal Value As String)
            m_strSerieDefault = Value
        End Set
        Get
            SerieDefault = m_strSerieDefault
        End Get
    End Property
    Public Property NivelInventario() As Integer
        Set(ByVal Value As Integer)
            m_nNivelInventario = Value
        End Set
        Get
            NivelInventario = m_nNivelInventario
        End Get
    End Property
    Public Property Formula() As Long
        Set(ByVal Value As Long)
            m_nFormula = Value
        End Set
        Get
            Formula = m_nFormula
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
    Public Property NivelAcceso2() As String
        Set(ByVal Value As String)
            m_strNivelAcceso2 = Value
        End Set
        Get
            NivelAcceso2 = m_strNivelAcceso2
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
