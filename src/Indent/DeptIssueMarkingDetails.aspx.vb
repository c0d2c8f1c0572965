''' <summary>
''' Code-behind of DeptIssueMarkingDetails.aspx: shows the items of one store issue that the
''' department has not yet marked, and records the ticked ones as received (and damaged).
''' </summary>
Partial Public Class Indent_DeptIssueMarkingDetails
    Inherits System.Web.UI.Page

    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents form1 As HtmlForm
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents divNormalMessage As UpdateProgress
    Protected WithEvents UpdatePanel1 As UpdatePanel
    Protected WithEvents Label1 As Label
    Protected WithEvents txtIssueno As TextBox
    Protected WithEvents txtIssuedate As TextBox
    Protected WithEvents txtOutlet As TextBox
    Protected WithEvents txtRec As TextBox
    Protected WithEvents RptChildItemDetails As Repeater
    Protected WithEvents BtnSave As Button

    Private Function OpenConnection() As Npgsql.NpgsqlConnection
        Dim con As New Npgsql.NpgsqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("Indent").ConnectionString)
        con.Open()
        Return con
    End Function

    ''' <summary>
    ''' Load runs before the click handler, so binding only on the first request leaves the
    ''' repeater's items as they were posted. BtnSave_Click then reads the ticks and hidden keys the
    ''' user saw; a rebind here would replace them first.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            FillIssueDetails()
        End If
    End Sub

    ''' <summary>Fills the header boxes and binds the repeater to the issue's unmarked items.</summary>
    Private Sub FillIssueDetails()
        ' Appending "" turns a missing IssueNo into an empty string, so the parameter is never
        ' Nothing. An empty or unknown number then finds no header row and no items.
        Dim issueNo As String = Request.QueryString("IssueNo") & ""
        Dim ds As New DataSet()
        Using con As Npgsql.NpgsqlConnection = OpenConnection()
            ' One adapter runs both statements, and Fill puts the header in ds.Tables(0) and the
            ' items in ds.Tables(1). ROW_NUMBER numbers only the unmarked rows. So after items 1
            ' and 2 of 3 are saved, the remaining item shows as Slno 1 while its itc_slno stays 3.
            Dim da As New Npgsql.NpgsqlDataAdapter(
                "SELECT sin_no, sin_date, outlet, received_by FROM store_issue WHERE sin_no = @IssueNo;" &
                "SELECT ROW_NUMBER() OVER (ORDER BY itc_slno) AS Slno, itc_alias, itc_desc, mcc_desc, itc_batchno, itd_expdate," &
                " sin_qty, loose_qty, itn_mrp, it_code, imc_slno, itc_doctype, itc_docno, itc_slno" &
                " FROM store_issue_item WHERE itc_docno = @IssueNo AND NOT received ORDER BY itc_slno", con)
            da.SelectCommand.Parameters.AddWithValue("IssueNo", issueNo)
            da.Fill(ds)
        End Using
        ' With no header row the text boxes are left as they are, but the repeater is still bound
        ' below.
        If ds.Tables(0).Rows.Count > 0 Then
            Dim header As DataRow = ds.Tables(0).Rows(0)
            txtIssueno.Text = header("sin_no").ToString()
            txtIssuedate.Text = CStr(header("sin_date"))
            txtOutlet.Text = header("outlet").ToString()
            txtRec.Text = header("received_by").ToString()
        End If
        ' For an unknown issue the item table has no rows, so the repeater renders none.
        RptChildItemDetails.DataSource = ds.Tables(1)
        RptChildItemDetails.DataBind()
    End Sub

    ''' <summary>
    ''' Records every ticked row as received, with its damage flag, found by the row's posted
    ''' hidden keys; then binds the list again, which no longer shows those rows.
    ''' </summary>
    Protected Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        ' The ticked rows are collected first so that the empty case can be reported without
        ' opening a connection.
        Dim marked As New List(Of RepeaterItem)
        For Each item As RepeaterItem In RptChildItemDetails.Items
            If CType(item.FindControl("chkmarkchild"), HtmlInputCheckBox).Checked Then marked.Add(item)
        Next
        If marked.Count = 0 Then
            ShowScript("ShowError('Tick the items received, then save.');")
            Return
        End If
        Try
            ' Every update shares one transaction. Any exception, such as CInt on a non-numeric
            ' posted key, skips Commit, and disposing the uncommitted transaction rolls back every
            ' row of this save.
            Using con As Npgsql.NpgsqlConnection = OpenConnection(), tran As Npgsql.NpgsqlTransaction = con.BeginTransaction()
                For Each item As RepeaterItem In marked
                    ' The five posted key columns pick out the single item row; the displayed
                    ' serial plays no part.
                    Dim cmd As New Npgsql.NpgsqlCommand(
                        "UPDATE store_issue_item SET received = true, damaged = @Damaged" &
                        " WHERE itc_doctype = @DocType AND itc_docno = @DocNo AND itc_slno = @ItcSlno" &
                        " AND it_code = @ItCode AND imc_slno = @SicSlno", con, tran)
                    cmd.Parameters.AddWithValue("Damaged", CType(item.FindControl("chkDamage"), HtmlInputCheckBox).Checked)
                    cmd.Parameters.AddWithValue("DocType", Posted(item, "hidDocType"))
                    cmd.Parameters.AddWithValue("DocNo", Posted(item, "hidDocNo"))
                    cmd.Parameters.AddWithValue("ItcSlno", CInt(Posted(item, "hidItcSlno")))
                    cmd.Parameters.AddWithValue("ItCode", Posted(item, "hidItCode"))
                    cmd.Parameters.AddWithValue("SicSlno", CInt(Posted(item, "hidSicSlno")))
                    cmd.ExecuteNonQuery()
                Next
                tran.Commit()
            End Using
            ' Rebinding after the commit drops the saved rows, because the item query selects only
            ' rows NOT received.
            FillIssueDetails()
            ShowScript("ShowMessage('" & marked.Count & " item(s) marked received.');")
        Catch ex As Exception
            ' The message is placed inside a single-quoted script string, so it is
            ' JavaScript-encoded; a quote in it would otherwise end the string.
            ShowScript("ShowError('" & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message) & "');")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the posted value of the row's hidden input that has the given id.
    ''' </summary>
    Private Shared Function Posted(ByVal item As RepeaterItem, ByVal id As String) As String
        Return CType(item.FindControl(id), HtmlInputHidden).Value
    End Function

    ''' <summary>Runs the script once the page or the asynchronous postback has loaded.</summary>
    Private Sub ShowScript(ByVal script As String)
        ' The key "Message" is fixed, and each path through BtnSave_Click registers at most one
        ' script per request.
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "Message", script, True)
    End Sub
End Class
