Imports OpenQA.Selenium.Chrome

''' <summary>The mark-all box, and the Damage column shown while a row is marked.</summary>
Public Class ScriptTests

    <Fact>
    Public Sub MarkAllTicksEveryRowAndShowsTheDamageColumn()
        AddIssue("T3", 2)
        Using driver As ChromeDriver = OpenInBrowser("T3")
            Assert.False(driver.FindElement(By.CssSelector("th.clsDamage")).Displayed)
            ' An asynchronous postback rebuilds the panel; the script must still work on it.
            Save(driver)
            For Each marked As Boolean In {True, False}
                driver.FindElement(By.Id("chkMarkAll")).Click()
                Dim boxes = driver.FindElements(By.ClassName("childcheck"))
                Assert.Equal(2, boxes.Count)
                Assert.All(boxes, Sub(box) Assert.Equal(marked, box.Selected))
                Dim damageCells = driver.FindElements(By.ClassName("clsDamage"))
                Assert.Equal(3, damageCells.Count)
                Assert.All(damageCells, Sub(cell) Assert.Equal(marked, cell.Displayed))
            Next
        End Using
    End Sub
End Class
