' Form6 (Stock, Stock/<code>) opened by the login screen's Stock button.
Public Class StockTests
    ''' <summary>
    ''' Reseeding for each test leaves Stock absent. EmptyCodeIsRefused relies on this when it
    ''' asserts that nothing was written.
    ''' </summary>
    Public Sub New()
        Ui.SeedLogin()
    End Sub

    Private Shared Function OpenStock() As Downloader.Form6
        Return Ui.OpenFromLogin(Of Downloader.Form6)(Function(login) login.Button4)
    End Function

    <Fact>
    Public Sub AddConsultUpdateAndDeleteAnItem()
        Ui.Run(Sub()
                   Dim stock = OpenStock()
                   ' The name contains a double quote, so the test checks that the quote is stored
                   ' and read back unchanged.
                   stock.nameTbox.Text = "Neumatico 10"""
                   stock.rollTbox.Text = "ST-1"
                   stock.gradeTbox.Text = "Tubeless"
                   stock.SecTbox.Text = "12"
                   Assert.Equal({"Guardado con exito."}, Ui.Click(stock.InsertBtn))
                   stock.nameTbox.Text = "" : stock.gradeTbox.Text = "" : stock.SecTbox.Text = ""
                   Assert.Empty(Ui.Click(stock.SelectBtn))
                   Assert.Equal({"Neumatico 10""", "Tubeless", "12"}, {stock.nameTbox.Text, stock.gradeTbox.Text, stock.SecTbox.Text})
                   stock.SecTbox.Text = "11"
                   Assert.Equal({"Actualizada correctamente."}, Ui.Click(stock.UpdateBtn))
                   ' The fourth box is saved as the Section field, and the tree is read straight
                   ' after the click.
                   Assert.Equal("11", CStr(Ui.Firebase.Tree.SelectToken("Stock.ST-1.Section")))
                   ' Delete on Form6 shows only its result message. Form8 asks for confirmation
                   ' before deleting.
                   Assert.Equal({"Eliminado correctamente."}, Ui.Click(stock.DeleteBtn))
                   Assert.Null(Ui.Firebase.Tree.SelectToken("Stock.ST-1"))
                   ' Consulting the deleted code shows no message. It empties the three boxes that
                   ' still held the old values.
                   Assert.Empty(Ui.Click(stock.SelectBtn))
                   Assert.Equal("", stock.nameTbox.Text & stock.gradeTbox.Text & stock.SecTbox.Text)
                   stock.Button1.PerformClick()
                   Assert.True(Ui.Forms().Form2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyCodeIsRefused()
        Ui.Run(Sub()
                   Dim stock = OpenStock()
                   stock.nameTbox.Text = "Freno"
                   For Each button In {stock.InsertBtn, stock.SelectBtn, stock.UpdateBtn, stock.DeleteBtn}
                       Assert.Equal({"Campo codigo no puede estar vacio!!, Error: 0x1"}, Ui.Click(button))
                   Next
               End Sub)
        ' None of the four refused clicks writes to the tree, so Stock is still absent.
        Assert.Null(Ui.Firebase.Tree("Stock"))
    End Sub
End Class
