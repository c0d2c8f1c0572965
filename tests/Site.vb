Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

''' <summary>What the tests share: the running site's page, its database and a browser.</summary>
Module Site
    Public Const PageUrl As String = "http://127.0.0.1:8080/Indent/DeptIssueMarkingDetails.aspx"
    Private Const ConnectionString As String = "Host=127.0.0.1;Port=5432;Database=indent;Username=indent;Password=indent"

    ''' <summary>Puts in the issue, with its items 1 to itemCount, in place of an earlier run's.</summary>
    Public Sub AddIssue(ByVal issueNo As String, ByVal itemCount As Integer)
        ' Items are deleted before their header, and both are then reinserted, so each test starts
        ' from the same rows. generate_series yields n from 1 to itemCount, giving itc_slno n,
        ' it_code 'ITn' and imc_slno 10 + n. For example, itemCount 2 gives IT1 with 11 and IT2
        ' with 12.
        Query("DELETE FROM store_issue_item WHERE itc_docno = @No; DELETE FROM store_issue WHERE sin_no = @No;" &
              "INSERT INTO store_issue VALUES (@No, '2026-12-01', 'Ward 3', 'Nurse Anne');" &
              "INSERT INTO store_issue_item (itc_doctype, itc_docno, itc_slno, it_code, imc_slno, itc_alias," &
              " itc_desc, mcc_desc, itc_batchno, itd_expdate, sin_qty, loose_qty, itn_mrp)" &
              " SELECT 'SI', @No, n, 'IT' || n, 10 + n, 'A' || n, 'Item ' || n, 'Tablets', 'B' || n," &
              " '2027-06-30', n, 0, 2.5 FROM generate_series(1, " & itemCount & ") n", issueNo)
    End Sub

    ''' <summary>Each item of the issue as "slno received damaged".</summary>
    Public Function Items(ByVal issueNo As String) As List(Of String)
        ' Booleans concatenated into text read "true" or "false", for example "2 true true".
        Return Query("SELECT itc_slno || ' ' || received || ' ' || damaged FROM store_issue_item" &
                     " WHERE itc_docno = @No ORDER BY itc_slno", issueNo)
    End Function

    Private Function Query(ByVal sql As String, ByVal issueNo As String) As List(Of String)
        Dim rows As New List(Of String)
        Using con As New Npgsql.NpgsqlConnection(ConnectionString)
            con.Open()
            Dim cmd As New Npgsql.NpgsqlCommand(sql, con)
            cmd.Parameters.AddWithValue("No", issueNo)
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    rows.Add(reader.GetString(0))
                End While
            End Using
        End Using
        Return rows
    End Function

    Public Function OpenInBrowser(ByVal issueNo As String) As ChromeDriver
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                             "--disable-background-networking", "--disable-component-update", "--disable-sync")
        Dim driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        ' Every browser test opens the page with Module=Indent.
        driver.Navigate().GoToUrl(PageUrl & "?IssueNo=" & issueNo & "&Module=Indent")
        Return driver
    End Function

    ''' <summary>Presses Save and waits until its asynchronous postback has ended.</summary>
    Public Sub Save(ByVal driver As ChromeDriver)
        driver.FindElement(By.Id("BtnSave")).Click()
        Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(20))
        ' Polls for up to 20 seconds until PageRequestManager reports no asynchronous postback in
        ' progress. WebDriverWait throws a timeout if that never happens.
        wait.Until(Function(d) Not CBool(driver.ExecuteScript(
            "return Sys.WebForms.PageRequestManager.getInstance().get_isInAsyncPostBack()")))
    End Sub
End Module
