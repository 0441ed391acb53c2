''' <summary>
''' Drives the main window through its controls and checks the type combos, the MV and Delta column
''' headers, the Load, Close All and Sum buttons and UnloadForm. Each test gets a fresh main window
''' with no pricer open, opens pricer windows through LoadWindow and Clone2, and reads results from
''' Option1.Forms, Option1.Index1 and the grid. Load is expected to be disabled while a pricer
''' window is open and enabled again once they are all gone.
''' </summary>
Public Class MainWindowTests
    Inherits PricerTest

    <Fact>
    Public Sub StartFillsTheTypesAndHeaders()
        Assert.Equal("Option Pricer", Main.Text)
        ' The MV combo has a fourth entry, ALL, that the Delta combo lacks, so index 3 exists only
        ' on the MV side.
        Assert.Equal({"Equity", "Futures", "FX", "ALL"}, Main.cboMVType.Items.Cast(Of String)())
        Assert.Equal({"Equity", "Futures", "FX"}, Main.cboDeltaType.Items.Cast(Of String)())
        Assert.Equal("Equity", Main.cboMVType.Text)
        Assert.Equal("Equity", Main.cboDeltaType.Text)
        ' Grid columns 2 and 3 carry the chosen type followed by MV or Delta, while column 1 holds
        ' the row label that Cells reads.
        Assert.Equal("Equity MV", Main.DataGridView1.Columns(2).HeaderText)
        Assert.Equal("Equity Delta", Main.DataGridView1.Columns(3).HeaderText)
    End Sub

    <Fact>
    Public Sub ChoosingATypeRelabelsItsColumn()
        Main.cboMVType.SelectedIndex = 3
        Main.cboDeltaType.SelectedIndex = 2
        Assert.Equal("ALL MV", Main.DataGridView1.Columns(2).HeaderText)
        Assert.Equal("FX Delta", Main.DataGridView1.Columns(3).HeaderText)
    End Sub

    <Fact>
    Public Sub LoadOpensWindowOneAndDisablesLoad()
        Dim w = LoadWindow()
        Assert.True(w.Visible)
        Assert.Equal("1", w.labCount.Text)
        Assert.True(Option1.Index1(1))
        Assert.False(Main.btLoad.Enabled)
        Assert.Equal("Equity", w.cboType.Text)
        Assert.NotEqual("", w.eqPrice.Text)
    End Sub

    <Fact>
    Public Sub CloseAllClosesEveryOpenWindow()
        ' Window 3 is closed by hand first, so closing window 2 shrinks the arrays mid-loop.
        Dim w1 = LoadWindow()
        w1.Clone2.PerformClick()
        Dim w2 = Option1.Forms(2)
        w2.Clone2.PerformClick()
        Option1.Forms(3).Close()
        Main.btCloseAll.PerformClick()
        Assert.True(w1.IsDisposed)
        Assert.True(w2.IsDisposed)
        Assert.True(Main.btLoad.Enabled)
    End Sub

    <Fact>
    Public Sub UnloadFormClosesEveryLoadedWindow()
        Dim w1 = LoadWindow()
        w1.Clone2.PerformClick()
        Dim w2 = Option1.Forms(2)
        Main.UnloadForm("")
        Assert.True(w1.IsDisposed)
        Assert.True(w2.IsDisposed)
        Assert.True(Main.btLoad.Enabled)
    End Sub

    <Fact>
    Public Sub CloseAllAndSumBeforeAnyWindow()
        Main.btCloseAll.PerformClick()
        Main.btSum.PerformClick()
        Assert.Equal({"All", "0", "0"}, Cells(0))
        Assert.True(Main.btLoad.Enabled)
    End Sub

    ''' <summary>
    ''' Window 1 holds equity worth 50 a share on 100 shares, delta 1, and still shows the futures
    ''' results it had before; window 2 futures worth 50 on 1000 units, delta 1 contract. Both are
    ''' deep in the money at expiry.
    ''' </summary>
    <Fact>
    Public Sub SumTotalsEachWindowByType()
        Dim w1 = LoadWindow()
        w1.cboType.SelectedIndex = 1
        w1.txtSpot.Text = "150"
        w1.Clone2.PerformClick()
        w1.cboType.SelectedIndex = 0
        w1.txtSpot.Text = "150"

        Main.cboMVType.SelectedIndex = 3
        Main.btSum.PerformClick()
        ' MV sums every type: window 1 gives 50 × 100 = 5000 and window 2 gives 50 × 1000 × 1 =
        ' 50000, so 55000. Delta stays on Equity, so only window 1's 1 × 100 = 100 counts.
        Assert.Equal({"All", "55000", "100"}, Cells(0))
        Assert.Equal({"1", "5000", "100"}, Cells(1))
        Assert.Equal({"2", "50000", "0"}, Cells(2))

        Main.cboMVType.SelectedIndex = 1
        Main.cboDeltaType.SelectedIndex = 1
        Main.btSum.PerformClick()
        Assert.Equal({"All", "50000", "1"}, Cells(0))
        ' Window 1 is now equity, so the futures figures it still shows add nothing to the Futures
        ' totals.
        Assert.Equal({"1", "0", "0"}, Cells(1))
        Assert.Equal({"2", "50000", "1"}, Cells(2))
    End Sub

    Private Function Cells(row As Integer) As String()
        Dim r = Main.DataGridView1.Rows(row)
        Return {CStr(r.Cells(1).Value), CStr(r.Cells(2).Value), CStr(r.Cells(3).Value)}
    End Function
End Class
