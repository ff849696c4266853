Partial Public Class WCFooter
    Inherits System.Web.UI.UserControl

End Class
