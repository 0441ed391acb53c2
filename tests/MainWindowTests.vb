Public Class MainWindowTests
    Inherits PricerTest

    <Fact>
    Public Sub StartFillsTheTypesAndHeaders()
        Assert.Equal("Option Pricer", Main.Text)
        Assert.Equal({"Equity", "Futures", "FX", "ALL"}, Main.cboType2.Items.Cast(Of String)())
        Assert.Equal({"Equity", "Futures", "FX"}, Main.cboType.Items.Cast(Of String)())
        Assert.Equal("Equity", Main.cboType2.Text)
        Assert.Equal("Equity", Main.cboType.Text)
        Assert.Equal("Equity MV", Main.DataGridView1.Columns(2).HeaderText)
        Assert.Equal("Equity Delta", Main.DataGridView1.Columns(3).HeaderText)
    End Sub
End Class
