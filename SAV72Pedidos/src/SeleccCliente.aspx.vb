Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class SeleccCliente
    Inherits System.Web.UI.Page

    Dim EntSAVSesion As New BOSAVSesion
    Dim ObjGlobales As New Globales
    Dim ObjSAVCliente As New BRSAVCliente
    Dim SesionId As String = ""
    Dim NA As Integer = 220
    ''' <summary>
    ''' Set in Page_Load; BtnBuscar_Click searches only when it is 0.
    ''' </summary>
    Dim ValidaSesion As Integer = 0
    Dim FiltroCliente As String = ""
    Dim Vendedor As String = ""

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SesionId = Request.Params("Sid")

        Try
            ' Same check as the orders list, access level 220, under the Clientes module.
            ValidaSesion = ObjGlobales.ValidaSesion(CInt(SesionId), NA, "Clientes", "SeleccCliente")

            If ValidaSesion = 0 Then
                EntSAVSesion = ObjGlobales.ObtieneUsuarioSesion(CInt(SesionId))
                ' SAVCliente keys its customers by Clave, so the session's customer filter is put on Clave.
                FiltroCliente = ObjGlobales.ConstruyeClienteF(EntSAVSesion.Cliente).Replace("Cliente = '", "Clave = '")
                If EntSAVSesion.Tipo.Trim = "OPERADOR" Then
                    Vendedor = EntSAVSesion.Usuario
                End If

                lblTituloPrincipal.Text = "Listado de Clientes"
                If Not IsPostBack Then
                    BindTheData()
                End If
            End If
        Catch ex As Exception
            ObjGlobales.Grabalog("Error - Seleccion de Cliente." & ex.Message, "")
            Session("PageErrorMessage") = ex.Message
            ' Errors here return to the login page rather than the start page, and no DEMO variant
            ' of the error page is chosen.
            Session("PageErrorRedirect") = "../Login.aspx"
            Response.Redirect("../../PageError/page_error.aspx")
        End Try

        Select Case ValidaSesion
            Case 1
                Response.Redirect("../../Login.aspx?expired=yes")
            Case 2
                Session("PageErrorMessage") = "Nivel de Acceso '" & NA & "' Restringido."
                Session("PageErrorRedirect") = "../Login.aspx"
                Response.Redirect("../../PageError/page_error.aspx")
        End Select
    End Sub

    Private Sub BindTheData()
        gvApp.DataSource = ObjSAVCliente.GetSAVCliente(txtClave.Text.Trim, "", txtEmpresa.Text.Trim, txtContacto.Text.Trim, txtRFC.Text.Trim, FiltroCliente, Vendedor)
        gvApp.DataBind()
    End Sub

    Protected Sub BtnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click
        If ValidaSesion = 0 Then
            Try
                BindTheData()
            Catch ex As Exception
                ' A failed search is only logged, with no redirect or message to the user.
                ObjGlobales.Grabalog("Error al llenar el Listado de Clientes. " & ex.Message, "")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The customer key becomes a link that hands the customer to AltaPedido, the window that
    ''' opened this one.
    ''' </summary>
    Protected Sub gvApp_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles gvApp.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' The cast needs a data source whose rows are DataRowView, such as a DataTable or
            ' DataView. CInt and CBool below throw on a NULL Plazo or Comisionable.
            Dim Fila As DataRowView = CType(e.Row.DataItem, DataRowView)
            ' The order here is the order of select()'s parameters in the page's script. Two
            ' computed values follow, fourteen arguments in all.
            Dim Campos() As String = {"Clave", "Empresa", "RFC", "Ciudad", "Estado", "ClienteProv", "Contrato", "Plazo", "FacturarA", "ListaPrecios", "Vendedor", "Mensajeria"}
            Dim Argumentos As New List(Of String)
            For Each Campo As String In Campos
                Argumentos.Add(EncodeJsArg(Fila(Campo).ToString))
            Next
            ' Plazo 30 gives CREDITO, Plazo 0 gives CONTADO.
            Argumentos.Add(ObjGlobales.IfStr(CInt(Fila("Plazo")) > 0, "CREDITO", "CONTADO"))
            Argumentos.Add(ObjGlobales.IfStr(CBool(Fila("Comisionable")), "1", "0"))
            ' The arguments are joined as select('a','b',...), and the cell's own text stays as
            ' the link text. Return false keeps the # link from navigating.
            e.Row.Cells(0).Text = "<a href=""#"" onclick=""javascript:select('" & String.Join("','", Argumentos) & "');return false;"">" & e.Row.Cells(0).Text & "</a>"
        End If
    End Sub

    ''' <summary>
    ''' JavaScript-encodes the value for a single-quoted string literal, then attribute-encodes that
    ''' result, because the browser decodes the onclick attribute before running the script.
    ''' </summary>
    Private Shared Function EncodeJsArg(ByVal value As String) As String
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(value))
    End Function

End Class
