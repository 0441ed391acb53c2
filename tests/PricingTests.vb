''' <summary>
''' The public pricing calls at s = X = 100, r = 3%, q = 2%, vol = 25%, t = ts = 1, with the
''' figures worked out from the Black-Scholes and Black formulas.
''' </summary>
Public Class PricingTests
    Inherits PricerTest

    <Fact>
    Public Sub BlackScholesPremiumAndDelta()
        Dim w = LoadWindow()
        Assert.Equal(10.197535275, w.BlackScholes("pr", "C", 100, 100, 1, 1, 0.03, 0.02, 0.25), 8)
        Assert.Equal(9.2222213, w.BlackScholes("pr", "P", 100, 100, 1, 1, 0.03, 0.02, 0.25), 6)
        Assert.Equal(0.554329804, w.BlackScholes("d", "c", 100, 100, 1, 1, 0.03, 0.02, 0.25), 8)
        Assert.Equal(0.425868869, w.BlackScholes("d", "P", 100, 100, 1, 1, 0.03, 0.02, 0.25), 8)
        Assert.Equal(0, w.BlackScholes("g", "C", 100, 100, 1, 1, 0.03, 0.02, 0.25))
        ' Non-positive spot, strike, time and a zero vol still give a number.
        Dim blank = w.BlackScholes("pr", "C", 0, -1, 0, 0, 0, 0, 0)
        Assert.False(Double.IsNaN(blank))
        Assert.Equal(0, blank, 9)
    End Sub

    <Fact>
    Public Sub OptionOnFuturesPremiumAndDelta()
        Dim w = LoadWindow()
        Dim df = Math.Exp(-0.03)
        Assert.Equal(9.653647627, w.Option_on_Futures("pr", "C", 100, 100, 0.25, df, 1, 1), 8)
        Assert.Equal(9.653647627, w.Option_on_Futures("pr", "P", 100, 100, 0.25, df, 1, 1), 8)
        Assert.Equal(0.549738225, w.Option_on_Futures("d", "C", 100, 100, 0.25, df, 1, 1), 8)
        Assert.Equal(0.450261775, w.Option_on_Futures("d", "P", 100, 100, 0.25, df, 1, 1), 8)
        Assert.Equal(0, w.Option_on_Futures("pr", "C", 0, 100, 0.25, df, 1, 1))
        Assert.Equal(0, w.Option_on_Futures("pr", "P", -5, 100, 0.25, df, 1, 1))
    End Sub

    <Fact>
    Public Sub CumulativeNormal()
        Dim w = LoadWindow()
        Assert.Equal(0.5, w.CND(0))
        Assert.Equal(0.841344746069, w.CND(1), 11)
        Assert.Equal(1, w.CND(1.3) + w.CND(-1.3), 14)
        ' Beyond 7.07 the continued fraction takes over; beyond 37 the tail is 0.
        Assert.InRange(w.CND(-8) / 6.220960574271819E-16, 0.99999, 1.00001)
        Assert.Equal(0, w.CND(-37.5))
        Assert.Equal(1, w.CND(40))
    End Sub

    <Fact>
    Public Sub PricerReadsHalfTypedInput()
        Dim w = LoadWindow()
        w.cboType.SelectedIndex = 2
        w.radFgn_Dom.Checked = True
        ' A blank spot skips the Fgn/Dom inversion and prices as zero.
        w.txtSpot.Text = ""
        Assert.Equal("", w.fxPrice.Text)
        w.txtQ.Text = "-5"
        Assert.Equal(Red, w.txtQ.ForeColor)
    End Sub
End Class
