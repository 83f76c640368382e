Partial Public Class PharmacyStore_PharmacyStore
    Inherits System.Web.UI.MasterPage

    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents ddlStoreCounter As HtmlSelect

    ''' <summary>
    ''' Filled in Page_Init on every request and bound in Page_PreRender, so the list of stores is
    ''' read once per request.
    ''' </summary>
    Private stores As DataTable

    ' The issuing stores the user may work as; the first one until another is chosen.
    Private Sub Page_Init(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Init
        stores = New GenFunction().GetDataTable("SELECT sto_code, sto_name FROM store WHERE sto_type = 'S' ORDER BY sto_code")
        ' Needs at least one store row. Only an empty session gets the lowest sto_code; a counter
        ' chosen earlier is kept.
        If Session("StoreCounter") Is Nothing Then Session("StoreCounter") = stores.Rows(0)("sto_code")
    End Sub

    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PreRender
        ddlStoreCounter.DataSource = stores
        ddlStoreCounter.DataBind()
        ' Runs after the content page's event handlers, so a counter changed in the same postback
        ' is the one shown as selected.
        ddlStoreCounter.Value = Session("StoreCounter").ToString()
    End Sub
End Class
