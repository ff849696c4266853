Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Xml.Linq
Imports System.Web
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Web.Configuration

Partial Public Class Globales
    Inherits System.Web.UI.Page
    Public Const ConnectionString As String = "server=SERVER;uid=USUARIO;pwd=CONTRASENA;database=BASE71;Connection Reset=FALSE"
    Public Version As String = "V 1.0 Rv0a 20 - Mayo - 2019"
    Public Const SesionTimeOut As Integer = 30
    Public Const Sistema As String = "DRADAZO"

    Private ObjSAVSesion As New BRSAVSesion

    Public PageErrorMessage As String = ""
    Public PageErrorRedirect As String = ""

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Binds the data set to the list with ColDisplay as the shown text. When ColValue is empty the
    ''' value field is left unset, so each item's value falls back to its text. A non-empty Leyenda
    ''' is inserted at index 0 as a prompt item whose value equals its text.
    ''' </summary>
    Public Sub LlenaCombo(ByRef cboComboBox As DropDownList, ByVal ds As DataSet, ByVal ColValue As String, ByVal ColDisplay As String, ByVal Leyenda As String)
        cboComboBox.DataSource = ds
        cboComboBox.DataTextField = ColDisplay
        If ColValue <> "" Then
            cboComboBox.DataValueField = ColValue
        End If
        cboComboBox.DataBind()
        If Leyenda <> "" Then
            cboComboBox.Items.Insert(0, New ListItem(Leyenda))
        End If
    End Sub
    ''' <summary>
    ''' Differs from LlenaCombo only in the prompt: a non-empty Leyenda inserts an empty first item
    ''' rather than the Leyenda text, so Leyenda acts only as a switch.
    ''' </summary>
    Public Sub LlenaComboLIKE(ByRef cboComboBox As DropDownList, ByVal ds As DataSet, ByVal ColValue As String, ByVal ColDisplay As String, ByVal Leyenda As String)
        cboComboBox.DataSource = ds
        cboComboBox.DataTextField = ColDisplay
        If ColValue <> "" Then
            cboComboBox.DataValueField = ColValue
        End If
        cboComboBox.DataBind()
        If Leyenda <> "" Then
            cboComboBox.Items.Insert(0, New ListItem(""))
        End If
    End Sub
    
    ''' <summary>
    ''' Four random bytes give a UInt32 from 0 to 4294967295. Mod 2147483637 brings it to
    ''' 0..2147483636, and adding 10 gives 10..2147483646, which fits the Integer SesionId the
    ''' validation methods take. For example, all bytes 255 give 4294967295 Mod 2147483637 = 21, so
    ''' the result is 31.
    ''' </summary>
    Public Function GeneratedASessionId() As Int64
        Dim Bytes(3) As Byte
        Using Generador As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Generador.GetBytes(Bytes)
        End Using
        Return 10 + (BitConverter.ToUInt32(Bytes, 0) Mod 2147483637UI)
    End Function

    ''' <summary>
    ''' NivelAcceso is read as a string of flags, and Nivel is a 1-based position in it. For "1011",
    ''' level 2 reads "0" and returns False. A level past the end reads "" and also returns False,
    ''' while a level below 1 makes Mid throw, which is rethrown.
    ''' </summary>
    Public Function ValidaAcceso(ByVal entSIFSesion As BOSAVSesion, ByVal Nivel As Integer) As Boolean
        Try

            Dim Bool As String
            Bool = Mid(entSIFSesion.NivelAcceso, Nivel, 1)
            If Bool = "1" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Each call writes one line shaped as "date time - Usuario - Str". The date and time are read
    ''' separately. The folder comes from the DirGrabalog app setting, and a missing setting throws
    ''' from ToString. Nothing here catches errors, so a failure while logging reaches the caller,
    ''' even from inside a Catch block.
    ''' </summary>
    Public Sub Grabalog(ByVal Str As String, Optional ByVal Usuario As String = "")
        Dim DirectorioGrabaLog As String

        DirectorioGrabaLog = WebConfigurationManager.AppSettings("DirGrabalog").ToString() + "\SAVIntranet.txt"

        ' A new file is created when none exists; otherwise the line is appended. Both branches
        ' write the same text.
        If Not File.Exists(DirectorioGrabaLog) Then
            Dim sw As StreamWriter = New StreamWriter(DirectorioGrabaLog)
            sw.WriteLine(DateTime.Today.ToString("dd-MMM-yyyy") + " " + TimeOfDay.ToString("HH:mm:ss") + " - " + Usuario + " - " + Str)
            sw.Close()
        Else
            Dim sw As StreamWriter = New StreamWriter(DirectorioGrabaLog, True)
            sw.WriteLine(DateTime.Today.ToString("dd-MMM-yyyy") + " " + TimeOfDay.ToString("HH:mm:ss") + " - " + Usuario + " - " + Str)
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds a month-first date with two-digit month and day, so 5 March 2019 becomes
    ''' "03/05/2019".
    ''' </summary>
    Public Function FechaEngSql(ByVal Fecha As DateTime) As String
        Dim Año, Mes, Dia As Integer
        Dim FechaFormato As String

        Año = Fecha.Year
        Mes = Fecha.Month
        Dia = Fecha.Day
        FechaFormato = Mes.ToString.PadLeft(2, "0"c) + "/" + Dia.ToString.PadLeft(2, "0"c) + "/" + Año.ToString()

        Return FechaFormato
    End Function

    ''' <summary>
    ''' Builds the day-first counterpart of FechaEngSql: 5 March 2019 becomes "05/03/2019".
    ''' </summary>
    Public Function FechaEspSql(ByVal Fecha As DateTime) As String
        Dim Año, Mes, Dia As Integer
        Dim FechaFormato As String

        Año = Fecha.Year
        Mes = Fecha.Month
        Dia = Fecha.Day
        FechaFormato = Dia.ToString.PadLeft(2, "0"c) + "/" + Mes.ToString.PadLeft(2, "0"c) + "/" + Año.ToString()

        Return FechaFormato
    End Function


    ''' <summary>
    ''' Num is 1-based. GetToken(2, "a, b ,c", ","c) returns "b" after trimming. A Num below 1 or an
    ''' empty Str returns "", but a Num past the token count throws IndexOutOfRangeException.
    ''' </summary>
    Public Function GetToken(ByVal Num As Integer, ByVal Str As String, ByVal Del As Char) As String
        Dim Arreglo() As String
        Dim ResultadoStr As String = ""

        Arreglo = Split(Str, Del)
        If Num < 1 Then
            Return ResultadoStr
        End If
        If Str = "" Then
            Return ResultadoStr
        End If
        Str = Arreglo(Num - 1)
        ResultadoStr = Trim(Str)
        Return ResultadoStr
    End Function

    ''' <summary>
    ''' Turns a comma list into a filter on Cliente, skipping empty items and doubling single
    ''' quotes. For "A,,B", the loop builds " Or Cliente = 'A' Or Cliente = 'B'". Removing the first
    ''' three characters drops the leading " Or", which gives "( Cliente = 'A' Or Cliente = 'B')".
    ''' Items are not trimmed, and an input with no non-empty item returns "".
    ''' </summary>
    Public Function ConstruyeClienteF(ByVal Cliente As String) As String
        Dim Resultado As String = ""
        Dim i As Integer
        Dim Arreglo() As String

        Arreglo = Split(Cliente, ",")
        If Cliente > "" Then
            For i = 0 To Arreglo.Length - 1
                If Arreglo(i) > "" Then
                    Resultado = Resultado + " Or Cliente = '" + Arreglo(i).Replace("'", "''") + "'"
                End If
            Next
            If Resultado > "" Then
                Resultado = Resultado.Remove(0, 3)
                Resultado = "(" + Resultado + ")"
            End If
            Return Resultado
        Else
            Return Resultado
        End If
    End Function

    ''' <summary>
    ''' Return codes are 0 for a live session with flag NA set, 1 for an expired session and 2 for a
    ''' live session lacking the flag. Expiry is checked first using the SesionTimeOut constant. An
    ''' NA past the end of NivelAcceso yields 2.
    ''' </summary>
    Public Function ValidaSesion(ByVal SesionId As Integer, ByVal NA As Integer, ByVal Modulo As String, ByVal Submodulo As String) As Integer
        Dim entSesion As New BOSAVSesion
        Dim Resultado As Integer = 0
        If Not ObjSAVSesion.SesionExpirada(SesionId, Modulo, Submodulo, SesionTimeOut) Then
            entSesion.SesionId = SesionId
            entSesion = ObjSAVSesion.GetSesionBySesionId(entSesion)
            If Mid(entSesion.NivelAcceso, NA, 1) = "1" Then
                Resultado = 0
            Else
                Resultado = 2
            End If
        Else
            Resultado = 1
        End If
        Return Resultado

    End Function

    ''' <summary>
    ''' Same flag test as ValidaSesion, without checking expiry.
    ''' </summary>
    Public Function ValidaNivel(ByVal SesionId As Integer, ByVal NA As Integer) As Boolean
        Dim entSesion As New BOSAVSesion
        entSesion.SesionId = SesionId
        entSesion = ObjSAVSesion.GetSesionBySesionId(entSesion)
        If Mid(entSesion.NivelAcceso, NA, 1) = "1" Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function ObtieneUsuarioSesion(ByVal SesionId As Integer) As BOSAVSesion
        Dim entSesion As New BOSAVSesion
        entSesion.SesionId = SesionId
        Return ObjSAVSesion.GetSesionBySesionId(entSesion)
    End Function

    ''' <summary>
    ''' Campo is used both in the select list and as the text and value fields, so it must name the
    ''' single column the query returns. Errors are only logged, leaving the list as it was when the
    ''' error happened.
    ''' </summary>
    Public Sub ListaTabla(ByVal ValorActual As String, ByRef cbCoboBox As DropDownList, ByVal Tabla As String, ByVal Campo As String, ByVal Filtro As String, ByVal Leyenda As String, Optional ByVal Todos As Boolean = False)
        Try

            Dim da As New SqlDataAdapter
            Dim dsResultado As New DataSet
            Dim sqlStr As String
            Dim Condicion As String
            Dim l_conex As SAV72Conexion

            sqlStr = ""
            Condicion = ""
            l_conex = New SAV72Conexion()

            If Filtro <> "" Then
                Condicion = " Where " & Filtro
            End If
            sqlStr = "Select " & Campo & " From " & Tabla & Condicion
            ' The adapter opens and closes the connection itself during Fill. LeeBaseDeDatos
            ' supplies the connection string from the class constant and the Sistem_Base entry.
            da = New SqlDataAdapter(sqlStr, l_conex.LeeBaseDeDatos(ConnectionString, ObtieneConstantes("Sistem_Base")))
            da.Fill(dsResultado)

            cbCoboBox.DataSource = dsResultado.Tables(0)
            cbCoboBox.DataTextField = Campo
            If Campo <> "" Then
                cbCoboBox.DataValueField = Campo
            End If
            cbCoboBox.DataBind()

            If Leyenda <> "" And ValorActual = "" Then
                cbCoboBox.Items.Insert(0, New ListItem(Leyenda))
            End If
            If Todos = True Then
                cbCoboBox.Items.Insert(0, New ListItem("Todos"))
            End If
            If ValorActual <> "" Then
                cbCoboBox.Items.Insert(0, New ListItem(ValorActual))
            End If
        Catch ex As Exception
            Grabalog("Error al llenar la Lista Tabla. Tabla: " & Tabla & " campo:" & Campo & "." & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty Lista exits before any item is added, including the Leyenda.
    ''' </summary>
    Public Sub ListaFija(ByVal ValorActual As String, ByVal Lista As String, ByVal Campo As String, ByRef cbCoboBox As DropDownList, Optional ByVal Leyenda As String = "")
        Try
            Dim i As Integer
            Dim Item As String
            Dim Valores As Array


            If Lista = "" Then
                Exit Try
            End If

            ' Replace removes every occurrence of the text from the whole list string. For
            ' "Alta,Baja,Media" with ValorActual "Baja", the list becomes "Alta,,Media", the empty
            ' item is skipped, and "Baja" is later inserted at the top.
            If ValorActual <> "" Then
                Lista = Trim(Lista.Replace(ValorActual, ""))
            End If
            Valores = Lista.Split(","c)
            For Each Item In Valores
                If Item <> "" Then
                    ' Items are inserted at 0, 1, 2 and so on, so they keep list order and sit
                    ' before any items already in the control. Split items are not trimmed.
                    cbCoboBox.Items.Insert(i, New ListItem(Item))
                    i = i + 1
                End If
            Next Item
            If Leyenda <> "" And ValorActual = "" Then
                cbCoboBox.Items.Insert(0, New ListItem(Leyenda))
            End If
            If ValorActual <> "" Then
                cbCoboBox.Items.Insert(0, New ListItem(ValorActual))
            End If
        Catch ex As Exception
            Grabalog("Error al llenar la Lista Fija. Lista: " & Lista & " campo:" & Campo & "." & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' DBNull.Value and "" both give an empty ToString, so either returns the default Resultado. A
    ''' Campo of Nothing throws.
    ''' </summary>
    Public Function EsNulo(ByRef Campo As Object, ByVal Resultado As Object) As Object
        If Equals("", Campo.ToString) Then
            Return Resultado
        End If
        Return Campo
    End Function
    Public Function IfStr(ByVal Valor As Boolean, ByVal ValorTrue As String, ByVal ValorFalse As String) As String
        If Valor Then
            Return ValorTrue
        End If
        Return ValorFalse
    End Function
    ''' <summary>
    ''' NombreFolio names a column of SAVFolio. An empty name leaves the function through Exit Try
    ''' and returns 0. The reader loop keeps the value from the last row read, and GetInt32 requires
    ''' that column to hold an int.
    ''' </summary>
    Public Function SiguienteFolio(ByVal NombreFolio As String) As Integer
        Dim Res As Integer = 0
        Dim cnn As SqlConnection = Nothing
        Try
            Dim SqlStr As String
            Dim l_conex As SAV72Conexion
            Dim cnm As SqlCommand
            Dim dr As SqlDataReader


            If NombreFolio = "" Then
                Exit Try
            End If
            l_conex = New SAV72Conexion()
            cnn = New SqlConnection(l_conex.LeeBaseDeDatos(ConnectionString, ObtieneConstantes("Sistem_Base")))
            cnn.Open()
            ' One batch in one transaction: the folio is raised and read before another request can raise it.
            cnm = New SqlCommand("Begin Tran; Update SAVFolio Set " + NombreFolio + " = " + NombreFolio + " + 1; Select " + NombreFolio + " From SAVFolio; Commit Tran", cnn)
            dr = cnm.ExecuteReader
            While dr.Read
                Res = dr.GetInt32(0)
            End While
            dr.Close()

            cnn.Close()
            Return Res
        Catch ex As Exception
            ' The error is logged and rethrown as a new exception with the same message. Finally
            ' closes the connection on every path.
            Grabalog("Error al asignar Siguiente Folio." + ex.Message)
            Throw New Exception("Error al asignar Siguiente Folio." + ex.Message)
        Finally
            If cnn IsNot Nothing Then cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Keeps only digits, "." and "-", since And binds tighter than Or in the test. For "$1,234.50"
    ''' the result is "1234.50". Text left with nothing, or with only "-", becomes "0", while an
    ''' empty input stays "". The kept characters are not checked to form a valid number.
    ''' </summary>
    Public Function FFloatToVariant(ByVal Valor As String) As String
        Dim Resultado As String = ""
        Dim i As Integer
        If Valor = "" Then
            Resultado = ""
        Else
            For i = 0 To Valor.Length - 1
                If Valor(i) >= "0" And Valor(i) <= "9" Or Valor(i) = "." Or Valor(i) = "-" Then
                    Resultado = Resultado & Valor(i)
                End If
            Next
            If Resultado.Length = 0 Or Resultado = "-" Then
                Resultado = "0"
            End If
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Parses with the current culture and returns the day-first text from FechaEspSql. Formatting
    ''' a string with {0:d} leaves it unchanged. Empty input gives DBNull.Value for use as a
    ''' database value.
    ''' </summary>
    Public Function DateToVariant(ByVal Fecha As String) As Object
        If Fecha > "" Then
            Return String.Format("{0:d}", FechaEspSql(DateTime.Parse(Fecha)))
        Else
            Return DBNull.Value
        End If
    End Function

    ''' <summary>
    ''' Rows are ordered ascending by Campo and the loop keeps the last one, so the result is the
    ''' greatest value. It is Nothing when no row matches. Only errors while reading are caught and
    ''' logged, and then the last value read so far is returned. Connection and query errors reach
    ''' the caller.
    ''' </summary>
    Public Function LookupTabla(ByVal Tabla As String, ByVal Campo As String, ByVal Filtro As String) As Object
        Dim SqlStr As String = ""
        Dim i As Integer = 0
        Dim cnn As SqlConnection
        Dim cnm As SqlCommand
        Dim dr As SqlDataReader
        Dim l_conex As SAV72Conexion
        Dim ResVal As Object = Nothing
        l_conex = New SAV72Conexion()
        SqlStr = "Select " & Campo & " From " & Tabla & IfStr(Filtro > "", " Where " & Filtro, "") & " Order By " & Campo
        cnn = New SqlConnection(l_conex.LeeBaseDeDatos(ConnectionString, ObtieneConstantes("Sistem_Base")))
        cnm = New SqlCommand(SqlStr, cnn)
        cnn.Open()
        dr = cnm.ExecuteReader
        Try
            While dr.Read
                ResVal = dr(0)
            End While
        Catch ex As Exception
            Grabalog("Error al Leer la Tabla " & Tabla & "." & ex.Message)
        End Try
        cnn.Close()
        Return ResVal
    End Function
    Public Function DirGrabalog() As String
        Return WebConfigurationManager.AppSettings("DirGrabalog").ToString()
    End Function

    ''' <summary>
    ''' Only the exact text "True" gives the checked image; anything else, including "", gives the
    ''' unchecked one.
    ''' </summary>
    Public Function BooleanToImg(ByVal Campo As String) As String
        If Campo = "True" Then
            Return "<img src=""../../Skins/Images/Operation/Checked.gif"">"
        End If
        Return "<img src=""../../Skins/Images/Operation/UnChecked.gif"">"
    End Function
    ''' <summary>
    ''' Each value is stored under a key suffixed with SesionId, so several exports in one session
    ''' keep separate entries. The unsuffixed "SesionId" key holds only the latest one. If an error
    ''' occurs it is logged and the function returns the default False.
    ''' </summary>
    Public Function ExportaTabla(ByVal gvApp As GridView, ByVal Archivo As String, ByVal SesionId As String, ByVal Campos As String, ByVal CamposRef As String) As Boolean
        Try
            Grabalog("ExportaTabla")
            Session("gvApp" & SesionId) = gvApp
            Session("Archivo" & SesionId) = Archivo
            Session("SesionId") = SesionId
            Session("Campos" & SesionId) = Campos
            Session("CamposRef" & SesionId) = CamposRef
            Return True
        Catch ex As Exception
            Grabalog(ex.Message)
        End Try

    End Function

    Public Function EncabezadoReporte(ByVal Titulo As String) As String
        Dim Resultado As String
        Resultado = "<td style=""background-color:#CCCCCC; font-family:Arial, Helvetica, sans-serif; text-decoration:none; color:#000000;"" >" & Titulo & "</td>"
        Return Resultado
    End Function
    ''' <summary>
    ''' Turns the image markup from BooleanToImg back into True or False text for a report cell.
    ''' "UnChecked" contains "Checked", so it must be tested first. A match counts only past index
    ''' 0, which the "&lt;img" prefix ensures.
    ''' </summary>
    Public Function DetalleReporte(ByVal Detalle As String) As String
        Dim Resultado As String
        If Detalle.IndexOf("UnChecked") > 0 Or Detalle.IndexOf("Checked") > 0 Then
            If Detalle.IndexOf("UnChecked") > 0 Then
                Resultado = "<td style=""font-family:Arial, Helvetica, sans-serif; text-decoration:none; color:#000000;"" >False</td>"
            Else
                Resultado = "<td style=""font-family:Arial, Helvetica, sans-serif; text-decoration:none; color:#000000;"" >True</td>"
            End If
        Else
            Resultado = "<td style=""font-family:Arial, Helvetica, sans-serif; text-decoration:none; color:#000000;"" >" & Detalle & "</td>"
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Unknown keys return "". The DESARROLLO compile constant chooses between the two tables. The
    ''' LogoS values close their own quote and add attributes, so they must be placed inside a
    ''' quoted src attribute.
    ''' </summary>
    Public Function ObtieneConstantes(ByVal Valor As Object) As String
        Dim Resultado As String = ""

        #If DESARROLLO Then
        ' Demo table: demo pages, demo style and image folders, and a longer session time.
        Select Case Valor
            Case "Sistem_Base"
                Resultado = "DBSAV71"
            Case "SesionTimeOut"
                Resultado = "300"
            Case "PaginaInicio"
                Resultado = "SAV72pedidosdemo.htm"
            Case "Banner1"
                Resultado = "Skins/Images/VisualizationDemo/HeaderLoginImage2.png"
            Case "Visualization"
                Resultado = "Skins/Images/VisualizationDemo/"
            Case "StyleL"
                Resultado = "StylesDemo/Login.css"
            Case "StyleMS"
                Resultado = "StylesDemo/MenuSup.css"
            Case "StyleI"
                Resultado = "StylesDemo/Intranet.css"
            Case "PaginaInicioI"
                Resultado = "InicioDemo.aspx"
            Case "LogoS"
                Resultado = "LogoSAV72.png"" border=""0"""
            Case "Sistema"
                Resultado = "DEMO"
            Case "LogEmpresa"
                Resultado = "~/Skins/Images/VisualizationDemo/LogoEmpresa8.png"
        End Select

        #Else

        ' Regular table: "Sistema" returns the class constant, and "SesionTimeOut" is text,
        ' separate from the SesionTimeOut constant that ValidaSesion uses.
        Select Case Valor
            Case "Sistem_Base"
                Resultado = "DBSAV71"
            Case "SesionTimeOut"
                Resultado = "120"
            Case "PaginaInicio"
                Resultado = "SAV72pedidos.htm"
            Case "Banner1"
                Resultado = "Skins/Images/Visualization/HeaderLoginImage2.png"
            Case "Visualization"
                Resultado = "Skins/Images/Visualization/"
            Case "StyleL"
                Resultado = "Styles/Login.css"
            Case "StyleMS"
                Resultado = "Styles/MenuSup.css"
            Case "StyleI"
                Resultado = "Styles/Intranet.css"
            Case "PaginaInicioI"
                Resultado = "Inicio.aspx"
            Case "LogoS"
                Resultado = "LogoSAV72.png"" border=""0"" width=""80px"" height=""98px"""
            Case "Sistema"
                Resultado = Sistema
            Case "LogEmpresa"
                Resultado = "~/Skins/Images/Visualization/LogoEmpresa8.png"
        End Select
        #End If

        Return Resultado
    End Function

End Class
