' The Access SQL that the program's helpers build, answered by the database as Access answers it.
Public Class DatabaseTests
    ''' <summary>
    ''' Each test starts from a fresh database holding expenses 1 and 2, their dates saved
    ''' day-first.
    ''' </summary>
    Public Sub New()
        FreshDatabase()
        SaveDetails("Expenses", "iExpNo,dDate,wDetails,cAmount,wPerson,iOB", "1~15/12/2026~TEA~30~RAVI~1")
        SaveDetails("Expenses", "iExpNo,dDate,wDetails,cAmount,wPerson,iOB", "2~16/12/2026~SNACKS~45~ASHA~0")
    End Sub

    <Fact>
    Public Sub RowsAreFoundByDateLiteralTopAndTextInAnyCase()
        ' The #…# literal is month-first, as Access reads it, so it matches expense 1.
        Assert.Equal("TEA", GetColumnData("Details", "Expenses", "Date=#12/15/2026#"))
        ' TOP 1 with the descending order gives the highest ExpNo, 2.
        Assert.Equal("2", GetColumnData("TOP 1 ExpNo", "Expenses", "Amount>0 ORDER BY ExpNo DESC"))
        ' 'asha' matches ASHA because text comparison ignores case, as in Access.
        Assert.Equal("SNACKS~ASHA", GetColumnDataMulti("Details,Person", "Expenses", "Person='asha'"))
        Assert.Equal(3, GetID("Expenses", "ExpNo"))
    End Sub

    <Fact>
    Public Sub PlusJoinsTextAndDivisionKeepsTheFraction()
        ' + joins the two texts instead of adding them.
        Assert.Equal("TEA RAVI", GetColumnData("Details + ' ' + Person", "Expenses", "ExpNo=1"))
        ' 1 / 2 keeps the fraction, 0.5, instead of integer division's 0.
        Assert.Equal("0.5", GetColumnData("ExpNo / 2", "Expenses", "ExpNo=1"))
    End Sub

    <Fact>
    Public Sub EqualValuesAreBoundByPositionAndRowsAreUpdatedAndDeleted()
        Assert.Equal("1~1", GetColumnDataMulti("ExpNo,OB", "Expenses", "ExpNo=1"))
        UpdateDetails("Expenses", "cAmount,wPerson", "50~RAVI", "ExpNo=2")
        Assert.Equal("50~RAVI", GetColumnDataMulti("Amount,Person", "Expenses", "ExpNo=2"))
        DeleteDetails("Expenses", "ExpNo=1")
        ' Only expense 2 remains after the delete.
        Assert.Equal("1", GetColumnData("COUNT(*)", "Expenses"))
    End Sub
End Class
