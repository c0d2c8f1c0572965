Imports OpenQA.Selenium.Chrome

''' <summary>Ticked rows are saved as received, with their damage flag.</summary>
Public Class SaveTests

    <Fact>
    Public Sub SavesTheTickedRowsAndShowsTheRest()
        AddIssue("T2", 3)
        Using driver As ChromeDriver = OpenInBrowser("T2")
            Dim boxes = driver.FindElements(By.ClassName("childcheck"))
            boxes(0).Click()
            boxes(1).Click()
            ' ctl02 is the second row, so item 2 is saved as damaged.
            driver.FindElement(By.Name("RptChildItemDetails$ctl02$chkDamage")).Click()
            ' The marker survives only if the page is not reloaded. Reading back 1 after Save
            ' shows the save ran as an asynchronous postback.
            driver.ExecuteScript("window.kept = 1")
            Save(driver)
            Assert.Equal(1L, driver.ExecuteScript("return window.kept"))
            Assert.True(driver.FindElement(By.Id("divMessage")).Displayed)
            ' Item 3 was not ticked, so it stays unreceived and becomes the only listed row, now
            ' named ctl01 but keeping itc_slno 3.
            Assert.Equal({"1 true false", "2 true true", "3 false false"}, Items("T2"))
            Assert.Equal(1, driver.FindElements(By.ClassName("childcheck")).Count)
            Assert.Equal("3", driver.FindElement(By.Name("RptChildItemDetails$ctl01$hidItcSlno")).GetAttribute("value"))

            ' Nothing ticked: nothing is written, and the error shows.
            Save(driver)
            Assert.True(driver.FindElement(By.Id("divErrorMessage")).Displayed)
            Assert.False(driver.FindElement(By.Id("divMessage")).Displayed)
            Assert.Equal({"1 true false", "2 true true", "3 false false"}, Items("T2"))
        End Using
    End Sub

    <Fact>
    Public Sub ShowsAFailureAndWritesNoRowOfThatSave()
        AddIssue("T4", 2)
        Using driver As ChromeDriver = OpenInBrowser("T4")
            driver.FindElement(By.Id("chkMarkAll")).Click()
            ' Row 2's key is made non-numeric, so its update fails after row 1's has run. Both
            ' rows staying false shows the whole save was rolled back.
            driver.ExecuteScript("document.getElementsByName('RptChildItemDetails$ctl02$hidItcSlno')[0].value = 'x'")
            Save(driver)
            Assert.True(driver.FindElement(By.Id("divErrorMessage")).Displayed)
            Assert.Equal({"1 false false", "2 false false"}, Items("T4"))
        End Using
    End Sub
End Class
