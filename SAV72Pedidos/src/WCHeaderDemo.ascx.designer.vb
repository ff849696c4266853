Option Strict On
Option Explicit On

Partial Public Class WCHeaderDemo

    '''<summary>
    '''Control Image1.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración de campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Control lnkBInicioDeModulo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración de campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents lnkBInicioDeModulo As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Control lnkBInicioDeSistema.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración de campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents lnkBInicioDeSistema As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Control lnkBAcerca.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración de campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents lnkBAcerca As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Control lnkBFinDeSesion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración de campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents lnkBFinDeSesion As Global.System.Web.UI.WebControls.LinkButton
End Class
