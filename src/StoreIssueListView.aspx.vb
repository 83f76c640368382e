Partial Public Class PharmacyStore_StoreIssueListView
    Inherits System.Web.UI.Page
    Implements IRequiresSessionState

    ''' <summary>
    ''' These filter expressions are used by DataTable.Select for the summary counts and by
    ''' DataView.RowFilter for the listing, so a box's count and its list always match. Direct and
    ''' Request leave out cancelled rows.
    ''' </summary>
    Private Const DirectIssues As String = "TYP = 'D' AND SIC_CANCEL = 'N'"
    Private Const RequestIssues As String = "TYP = 'R' AND SIC_CANCEL = 'N'"
    Private Const CancelledIssues As String = "SIC_CANCEL = 'Y'"

    Protected WithEvents UpdateProgress1 As UpdateProgress
    Protected WithEvents UpdatePanel2 As UpdatePanel
    Protected WithEvents btnCounterChange As HtmlInputText
    Protected WithEvents Span1 As HtmlGenericControl
    Protected WithEvents Span2 As HtmlGenericControl
    Protected WithEvents txtFrmDate As HtmlInputText
    Protected WithEvents txtToDate As HtmlInputText
    Protected WithEvents btnShow As HtmlInputButton
    Protected WithEvents txtItemSearch As HtmlInputText
    Protected WithEvents hdnItemcode As HtmlInputHidden
    Protected WithEvents rptPurchaseList As Repeater
    Protected WithEvents divRpt As HtmlGenericControl
    Protected WithEvents divDirect As HtmlGenericControl
    Protected WithEvents radDirect As RadioButton
    Protected WithEvents divRequest As HtmlGenericControl
    Protected WithEvents radRequest As RadioButton
    Protected WithEvents divCancelled As HtmlGenericControl
    Protected WithEvents radCancelled As RadioButton
    Protected WithEvents divtotReq As HtmlGenericControl
    Protected WithEvents rdbTotal As RadioButton
    Protected WithEvents hdnTotTxt As HtmlInputHidden
    Protected WithEvents btnNew As HtmlInputButton
    Protected WithEvents hdnCenteralHospital As HtmlInputHidden

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Set on every request, postbacks included, from the CentralHospital app setting.
        hdnCenteralHospital.Value = ConfigurationManager.AppSettings("CentralHospital")
        ' The first GET binds with empty date boxes, which DateOrToday turns into today. On
        ' postbacks, only btnShow and the counter change rebind.
        If Not IsPostBack Then BindIssues()
    End Sub

    Private Sub btnShow_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnShow.ServerClick
        BindIssues()
    End Sub

    Private Sub btnCounterChange_ServerChange(ByVal sender As Object, ByVal e As EventArgs) Handles btnCounterChange.ServerChange
        ' Throws if the posted value is not an integer. The session is updated before BindIssues
        ' so that the query and the master's dropdown both use the new counter.
        Session("StoreCounter") = CInt(btnCounterChange.Value)
        BindIssues()
    End Sub

    ' Lists the counter's issues of the From/To range (holding the chosen item, if any) in the checked set,
    ' and counts the whole range in the summary boxes.
    Private Sub BindIssues()
        ' GenFunction binds the values to @p0 to @p3 in order. BETWEEN includes both end dates, so
        ' a From date after the To date returns no rows. An empty hdnItemcode makes @p3 = '' true,
        ' so there is no item filter. Otherwise only issues with a storeissueitem line for that
        ' code are kept.
        Dim issues As DataTable = New GenFunction().GetDataTable(
            "SELECT * FROM storeissuelist WHERE sic_counter = @p0 AND sid_date BETWEEN @p1 AND @p2" &
            " AND (@p3 = '' OR sic_slno IN (SELECT sic_slno FROM storeissueitem WHERE itm_code = @p3)) ORDER BY sic_slno",
            CInt(Session("StoreCounter")), DateOrToday(txtFrmDate.Value), DateOrToday(txtToDate.Value), hdnItemcode.Value)
        ' Counted on the unfiltered result, so the boxes do not change with the checked radio
        ' button. Today's sample data gives Direct 2, Request 1, Cancelled 1, Total 4.
        divDirect.InnerText = issues.Select(DirectIssues).Length.ToString()
        divRequest.InnerText = issues.Select(RequestIssues).Length.ToString()
        divCancelled.InnerText = issues.Select(CancelledIssues).Length.ToString()
        divtotReq.InnerText = issues.Rows.Count.ToString()
        ' If no set button is checked, as with rdbTotal, the view has no RowFilter and lists every
        ' row.
        Dim view As New DataView(issues)
        If radDirect.Checked Then view.RowFilter = DirectIssues
        If radRequest.Checked Then view.RowFilter = RequestIssues
        If radCancelled.Checked Then view.RowFilter = CancelledIssues
        rptPurchaseList.DataSource = view
        rptPurchaseList.DataBind()
    End Sub

    Private Shared Function DateOrToday(ByVal text As String) As Date
        If String.IsNullOrEmpty(text) Then Return Date.Today
        ' Only dd/MM/yyyy is accepted, for example 05/03/2024. Any other form throws
        ' FormatException.
        Return Date.ParseExact(text, "dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    Protected Function TrimString(ByVal value As Object, ByVal length As Integer) As String
        Dim text As String = Convert.ToString(value)
        ' Null and DBNull become "" through Convert.ToString. Example: "Paracetamol 500mg Tab"
        ' with length 10 gives "Paracetamo..".
        If text.Length <= length Then Return text
        Return text.Substring(0, length) & ".."
    End Function

    Protected Function RoundAmount(ByVal value As Object) As String
        ' Always two decimals with a dot, so 150 gives "150.00".
        Return CDec(value).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ' Items issued from the counter whose name starts with the typed text, for the Search Item box.
    <WebMethod()>
    Public Shared Function GetItems(ByVal counter As Integer, ByVal prefix As String) As List(Of Dictionary(Of String, Object))
        ' ILIKE matches case-insensitively, so "para" finds "Paracetamol 500mg Tab". A % or _ in
        ' the prefix acts as a pattern character. DISTINCT lists an item once however many issues
        ' hold it. The counter is matched on storeissue with no date or cancel condition.
        Return Rows(New GenFunction().GetDataTable(
            "SELECT DISTINCT i.itm_code AS code, i.itm_name AS name FROM item i" &
            " JOIN storeissueitem d ON d.itm_code = i.itm_code JOIN storeissue h ON h.sic_slno = d.sic_slno" &
            " WHERE h.sic_counter = @p0 AND i.itm_name ILIKE @p1 || '%' ORDER BY name", counter, prefix))
    End Function

    ' The item lines of one issue, for its View box.
    <WebMethod()>
    Public Shared Function GetIssueItems(ByVal sicslno As Integer) As List(Of Dictionary(Of String, Object))
        ' The amount is worked out in SQL. For example, 50.00 × 2.00 gives 100.0000, the numeric
        ' scales added together. An unknown sicslno returns an empty list.
        Return Rows(New GenFunction().GetDataTable(
            "SELECT i.itm_name AS item, d.sii_qty AS qty, d.sii_rate AS rate, d.sii_qty * d.sii_rate AS amount" &
            " FROM storeissueitem d JOIN item i ON i.itm_code = d.itm_code WHERE d.sic_slno = @p0 ORDER BY i.itm_name", sicslno))
    End Function

    Private Shared Function Rows(ByVal table As DataTable) As List(Of Dictionary(Of String, Object))
        Dim list As New List(Of Dictionary(Of String, Object))
        For Each row As DataRow In table.Rows
            ' Each row becomes a dictionary keyed by column name, in column order. The page method
            ' serializes it as a JSON object, so the SQL aliases become the JSON keys.
            list.Add(table.Columns.Cast(Of DataColumn)().ToDictionary(Function(column) column.ColumnName, Function(column) row(column)))
        Next
        Return list
    End Function
End Class
