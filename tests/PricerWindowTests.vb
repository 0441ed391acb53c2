''' <summary>
''' Expected figures come from the formulas: with t = ts = 1, d1 = 0.165 and d2 = -0.085 for the
''' equity defaults, d1 = 0.125 for the futures defaults and d1 = 0.025 for the FX defaults.
''' </summary>
Public Class PricerWindowTests
    Inherits PricerTest

    <Fact>
    Public Sub AssetTypeShowsItsPanelLabelsAndDefaults()
        Dim w = LoadWindow()
        w.cboType.SelectedIndex = 1
        ' The active asset's panel sits at the origin and a hidden one does not, so Location tells
        ' which panel is showing.
        Assert.Equal(Point.Empty, w.panFutures.Location)
        Assert.NotEqual(Point.Empty, w.panEquity.Location)
        Assert.Equal({"Futures", "Units", "Contracts"}, {w.labSpot.Text, w.labD.Text, w.labQ.Text})
        Assert.Equal({"1000", "1"}, {w.txtD.Text, w.txtQ.Text})
        Assert.NotEqual("", w.fuPrice.Text)

        w.cboType.SelectedIndex = 2
        Assert.Equal(Point.Empty, w.panFx.Location)
        Assert.True(w.groDom_Fgn.Visible)
        Assert.Equal({"Spot", "Dom r%", "Fgn r%", "Fgn Amt"}, {w.labSpot.Text, w.labR.Text, w.labD.Text, w.labQ.Text})
        ' FX replaces the strike, vol and quantity defaults, with a Fgn Amt of 100000.
        Assert.Equal({"1.35", "7", "100000"}, {w.txtStrike.Text, w.txtVol.Text, w.txtQ.Text})
        Assert.NotEqual("", w.fxPrice.Text)

        w.cboType.SelectedIndex = 0
        Assert.Equal(Point.Empty, w.panEquity.Location)
        Assert.NotEqual(Point.Empty, w.panFx.Location)
    End Sub

    <Fact>
    Public Sub EquityOptionRepricesOnEveryEdit()
        Dim w = LoadWindow()
        OneYear(w)
        ' The defaults give MV 10.1975 × 100 = 1,019.75 and delta shares .5543 × 100 = 55.43, and
        ' the forward 101.01 matches 100 × e^0.01.
        Assert.Equal({"10.1975", "1,019.75", ".554", "55.43", "101.01"},
                     {w.eqPrice.Text, w.eqMarketValue.Text, w.eqDelta.Text, w.eqDeltaShares.Text, w.eqF.Text})
        w.txtQ.Text = "200"
        ' Doubling the quantity doubles both amounts: 10.19754 × 200 = 2,039.51 and .55433 × 200 =
        ' 110.87.
        Assert.Equal({"2,039.51", "110.87"}, {w.eqMarketValue.Text, w.eqDeltaShares.Text})
    End Sub

    <Fact>
    Public Sub FuturesMarketValueIsPremiumTimesUnitsTimesContracts()
        Dim w = LoadWindow()
        w.cboType.SelectedIndex = 1
        OneYear(w)
        ' Market value is 9.65365 × 1000 units × 1 contract = 9,653.65, and delta contracts is the
        ' delta times 1 contract.
        Assert.Equal({"9.6536", "9,653.65", ".55", ".55"},
                     {w.fuPrice.Text, w.fuMarketValue.Text, w.fuDelta.Text, w.fuDeltaContracts.Text})
        w.txtQ.Text = "3"
        ' With 3 contracts the figures are 9.65365 × 3000 = 28,960.94 and .54974 × 3 = 1.65.
        Assert.Equal({"28,960.94", "1.65"}, {w.fuMarketValue.Text, w.fuDeltaContracts.Text})
    End Sub

    <Fact>
    Public Sub FxOptionInBothQuotings()
        Dim w = LoadWindow()
        w.cboType.SelectedIndex = 2
        OneYear(w)
        ' Market value is .0302491 × 100000 Fgn Amt = 3,024.91, and both delta amounts likewise
        ' scale their deltas by the foreign amount.
        Assert.Equal({".030249", "3,024.91", ".439", "43,913.31", ".457", "45,705.45", "1.3366"},
                     {w.fxPrice.Text, w.fxMarketValue.Text, w.fxDelta.Text, w.fxSpotDeltaAmount.Text,
                      w.fxForwardDelta.Text, w.fxForwardDeltaAmount.Text, w.fxForward.Text})
        ' Fgn/Dom prices on 1 / 1.35 and shows the forward inverted back.
        w.radFgn_Dom.Checked = True
        ' Switching the quoting changes the premium to .016598 × 100000 = 1,659.76, while the
        ' delta shown stays .439.
        Assert.Equal({".016598", "1,659.76", ".439", "1.3636"},
                     {w.fxPrice.Text, w.fxMarketValue.Text, w.fxDelta.Text, w.fxForward.Text})
    End Sub

    <Fact>
    Public Sub SellAndPutSignTheAmountsAndNegativesShowRed()
        Dim w = LoadWindow()
        OneYear(w)
        w.radSell.Checked = True
        ' Selling flips the sign of market value and delta shares and paints the negatives red.
        Assert.Equal({"-1,019.75", "-55.43"}, {w.eqMarketValue.Text, w.eqDeltaShares.Text})
        Assert.Equal(Red, w.eqMarketValue.ForeColor)
        Assert.Equal(Red, w.eqDeltaShares.ForeColor)
        w.radPut.Checked = True
        ' A sold put gives −9.2222 × 100 = −922.22 but positive delta shares, because the sale
        ' flips the put delta of −.4259.
        Assert.Equal({"-922.22", "42.59"}, {w.eqMarketValue.Text, w.eqDeltaShares.Text})
        Assert.NotEqual(Red, w.eqDeltaShares.ForeColor)
        w.radBuy.Checked = True
        Assert.Equal({"922.22", "-42.59"}, {w.eqMarketValue.Text, w.eqDeltaShares.Text})
        Assert.NotEqual(Red, w.eqMarketValue.ForeColor)

        w.cboType.SelectedIndex = 2
        ' The window is still a bought put, so both FX delta amounts come out negative and red.
        Assert.Equal(Red, w.fxSpotDeltaAmount.ForeColor)
        Assert.Equal(Red, w.fxForwardDeltaAmount.ForeColor)
        w.radSell.Checked = True
        Assert.StartsWith("-", w.fxMarketValue.Text)
        Assert.Equal(Red, w.fxMarketValue.ForeColor)
        Assert.NotEqual(Red, w.fxForwardDeltaAmount.ForeColor)
    End Sub

    <Fact>
    Public Sub CalendarSetsTheCheckedDateAndTheDayCounts()
        Dim w = LoadWindow()
        Pick(w.radToday, #1/1/2025#)
        ' Dates show as day, three-letter month and year, and with only today picked the days to
        ' expiry read 0.
        Assert.Equal("01-Jan-2025", w.labToday.Text)
        Assert.Equal("0", w.labnExp.Text)
        Dim atExpiry = w.eqPrice.Text
        ' 1 Jan to 2 Mar 2025 is 31 + 28 + 1 = 60 days, and the settlement count follows expiry to
        ' 60.
        Pick(w.radExpiry, #3/2/2025#)
        Assert.Equal("02-Mar-2025", w.labExpiry.Text)
        Assert.Equal({"60", "60"}, {w.labnExp.Text, w.labNSett.Text})
        Assert.NotEqual(atExpiry, w.eqPrice.Text)
        Pick(w.radSettlement, #3/4/2025#)
        ' A settlement on 4 Mar adds two days to its own count only.
        Assert.Equal({"04-Mar-2025", "60", "62"}, {w.labSett.Text, w.labnExp.Text, w.labNSett.Text})
        ' A settlement before expiry moves to expiry.
        Pick(w.radSettlement, #2/1/2025#)
        Assert.Equal({"60", "60"}, {w.labnExp.Text, w.labNSett.Text})
        Assert.Equal(#3/2/2025#, DateValue(w.labSett.Text))
    End Sub

    <Fact>
    Public Sub CloneCopiesTheWindowIntoTheNextSlot()
        Dim w1 = LoadWindow()
        w1.cboType.SelectedIndex = 2
        w1.radPut.Checked = True
        w1.radSell.Checked = True
        w1.radFgn_Dom.Checked = True
        OneYear(w1)
        w1.txtQ.Text = "250000"
        w1.Clone2.PerformClick()
        Dim w2 = Option1.Forms(2)
        Assert.True(w2.Visible)
        Assert.Equal("2", w2.labCount.Text)
        Assert.Equal("FX", w2.cboType.Text)
        Assert.True(w2.radPut.Checked And w2.radSell.Checked And w2.radFgn_Dom.Checked)
        Assert.Equal(w1.MonthCalendar1.SelectionStart, w2.MonthCalendar1.SelectionStart)
        For Each name In {"labToday", "labExpiry", "labnExp", "labNSett", "txtSpot", "txtStrike", "txtR", "txtD",
                          "txtVol", "txtQ", "fxPrice", "fxMarketValue", "fxSpotDeltaAmount", "fxForward"}
            ' Controls.Find with True searches nested containers, so controls inside the panels
            ' and group boxes are found and compared by Text.
            Assert.Equal(w1.Controls.Find(name, True)(0).Text, w2.Controls.Find(name, True)(0).Text)
        Next
    End Sub

    <Fact>
    Public Sub ClosingTheLastWindowReenablesLoad()
        Dim w1 = LoadWindow()
        w1.Clone2.PerformClick()
        Option1.Forms(2).Close()
        ' Closing window 2 clears its slot flag, but Load stays disabled while window 1 is open.
        Assert.False(Option1.Index1(2))
        Assert.False(Main.btLoad.Enabled)
        w1.Close()
        Assert.True(Main.btLoad.Enabled)
        Main.btLoad.PerformClick()
        ' Once every window is closed, Load fills the first slot again.
        Assert.Equal("1", Option1.Forms(1).labCount.Text)
    End Sub
End Class
