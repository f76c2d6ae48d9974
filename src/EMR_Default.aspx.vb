Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class EMR_Default
    Inherits System.Web.UI.Page



End Class
