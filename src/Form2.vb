' Prices European options on equity, futures or FX positions in one window, and lets the user open
' more copies of it. The combo box picks the asset type. Its change handler brings one of three
' stacked panels to the front, moves the shared input and date controls onto that panel's picture
' box, loads default inputs and reprices. Every input box and option radio button reprices through
' Pricer, which reads the text fields, calls BlackScholes or Option_on_Futures (both built on CND)
' and writes formatted results. Clones register in the shared Forms and Index1 arrays under the
' number shown in labCount, and the closing handler uses that number to clear the clone's slot.
Imports System.ComponentModel
Imports System.Globalization

Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Moves the controls common to all asset types onto the picture box of the selected panel, so
    ''' they draw over that panel, and applies that type's calendar colour scheme. It must run on
    ''' each type change, or the shared controls stay on the panel chosen before. Text other than
    ''' the three listed types leaves everything unchanged.
    ''' </summary>
    Private Sub setup_Colors()
        Select Case cboType.Text
            Case "Equity"

                MonthCalendar1.TitleForeColor = Color.Black
                MonthCalendar1.TrailingForeColor = Color.Blue
                MonthCalendar1.TitleBackColor = Color.FromArgb(188, 213, 239)
                MonthCalendar1.BackColor = Color.FromArgb(240, 255, 255)

                labCount.Parent = PictureBox1
                radToday.Parent = PictureBox1
                radExpiry.Parent = PictureBox1
                radSettlement.Parent = PictureBox1
                labToday.Parent = PictureBox1
                labExpiry.Parent = PictureBox1
                labSett.Parent = PictureBox1
                labnExp.Parent = PictureBox1
                labNSett.Parent = PictureBox1
                GroPutCall.Parent = PictureBox1
                groBuySell.Parent = PictureBox1
                groDom_Fgn.Parent = PictureBox1
                radBuy.Parent = groBuySell
                radSell.Parent = groBuySell
                radCall.Parent = GroPutCall
                radPut.Parent = GroPutCall
                labStrike.Parent = PictureBox1
                labSpot.Parent = PictureBox1
                labR.Parent = PictureBox1
                labD.Parent = PictureBox1
                labVol.Parent = PictureBox1
                labQ.Parent = PictureBox1
                labExpiryDays.Parent = PictureBox1
                labSettleDays.Parent = PictureBox1
                Label2.Parent = PictureBox1
                Label3.Parent = PictureBox1
                Label4.Parent = PictureBox1
                Label5.Parent = PictureBox1
                Label6.Parent = PictureBox1
                labStrike.ForeColor = Color.FromArgb(0, 0, 0)

            ' The Futures case does not move groDom_Fgn, since the currency direction matters only
            ' for FX; the change handler hides that group for other types anyway.
            Case "Futures"


                MonthCalendar1.TitleForeColor = Color.Black
                MonthCalendar1.TrailingForeColor = Color.Green
                MonthCalendar1.TitleBackColor = Color.FromArgb(185, 198, 195)
                MonthCalendar1.BackColor = Color.FromArgb(233, 247, 220)


                labCount.Parent = PictureBox2
                radToday.Parent = PictureBox2
                radExpiry.Parent = PictureBox2
                ' radExpiry and radSettlement take radToday's font, so the three date choices
                ' render alike on this panel.
                radExpiry.Font = radToday.Font
                radSettlement.Parent = PictureBox2
                radSettlement.Font = radToday.Font
                labToday.Parent = PictureBox2
                labExpiry.Parent = PictureBox2
                labSett.Parent = PictureBox2
                labnExp.Parent = PictureBox2
                labNSett.Parent = PictureBox2
                GroPutCall.Parent = PictureBox2
                groBuySell.Parent = PictureBox2
                radBuy.Parent = groBuySell
                radSell.Parent = groBuySell
                radCall.Parent = GroPutCall
                radPut.Parent = GroPutCall
                labStrike.Parent = PictureBox2
                labSpot.Parent = PictureBox2
                labR.Parent = PictureBox2
                labD.Parent = PictureBox2
                labVol.Parent = PictureBox2
                labQ.Parent = PictureBox2
                labExpiryDays.Parent = PictureBox2
                labSettleDays.Parent = PictureBox2
                Label8.Parent = PictureBox2
                Label9.Parent = PictureBox2
                Label10.Parent = PictureBox2
                Label11.Parent = PictureBox2



            ' Only the FX case moves radDom_Fgn and radFgn_Dom into groDom_Fgn and places Label7,
            ' Label16 and Label17, which setup_locations puts beside the forward delta, forward
            ' delta amount and forward rows.
            Case "FX"

                MonthCalendar1.TitleForeColor = Color.Black
                MonthCalendar1.TrailingForeColor = Color.Brown
                MonthCalendar1.TitleBackColor = Color.FromArgb(232, 202, 179)
                MonthCalendar1.BackColor = Color.FromArgb(252, 235, 222)


                labCount.Parent = PictureBox3
                radToday.Parent = PictureBox3
                radExpiry.Parent = PictureBox3
                radSettlement.Parent = PictureBox3
                labToday.Parent = PictureBox3
                labExpiry.Parent = PictureBox3
                labSett.Parent = PictureBox3
                labnExp.Parent = PictureBox3
                labNSett.Parent = PictureBox3
                GroPutCall.Parent = PictureBox3
                groBuySell.Parent = PictureBox3
                groDom_Fgn.Parent = PictureBox3
                radBuy.Parent = groBuySell
                radSell.Parent = groBuySell
                radCall.Parent = GroPutCall
                radPut.Parent = GroPutCall
                radDom_Fgn.Parent = groDom_Fgn
                radFgn_Dom.Parent = groDom_Fgn
                labStrike.Parent = PictureBox3
                labSpot.Parent = PictureBox3
                labR.Parent = PictureBox3
                labD.Parent = PictureBox3
                labVol.Parent = PictureBox3
                labQ.Parent = PictureBox3
                labExpiryDays.Parent = PictureBox3
                labSettleDays.Parent = PictureBox3
                Label12.Parent = PictureBox3
                Label13.Parent = PictureBox3
                Label14.Parent = PictureBox3
                Label15.Parent = PictureBox3
                Label16.Parent = PictureBox3
                Label17.Parent = PictureBox3
                Label7.Parent = PictureBox3

        End Select

    End Sub

    Private Sub cboType_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cboType_BackColorChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub butClone_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Sets call, buy and domestic-to-foreign as the starting choices, fills the asset list and
    ''' lays out the controls. Setting SelectedIndex to 0 raises cboType_SelectedIndexChanged before
    ''' setup_locations runs, so the first defaults and prices are computed with the designer
    ''' positions. setup_locations and setup_Colors then place and reparent everything for Equity.
    ''' </summary>
    Private Sub Form2_Load_1(sender As Object, e As EventArgs) Handles MyBase.Load
        radCall.Checked = True
        radBuy.Checked = True
        radDom_Fgn.Checked = True
        With cboType
            .Items.Clear()
            .Items.Add("Equity")
            .Items.Add("Futures")
            .Items.Add("FX")
            .SelectedIndex = 0
            setup_locations()
            setup_Colors()
        End With
    End Sub


    ''' <summary>
    ''' Lays out the form at a fixed 325 by 695 pixels, with all three panels and picture boxes
    ''' stacked at the origin at full size. Panels are never hidden; the type change handler moves
    ''' the unused ones off-screen instead. Rows are placed by running counters: date rows step 25
    ''' pixels, input and result rows step 27, and option groups step 80.
    ''' </summary>
    Public Sub setup_locations()
        Dim place_from_top, place_from_left, del_hgt, hgt_opts, half_group_step, place_from_left_labels, place_from_left_inputs, place_from_left_groups As Integer
        Me.Width = 325
        Me.Height = 695
        panEquity.Location = New Point(0, 0)
        panFutures.Location = New Point(0, 0)
        panFx.Location = New Point(0, 0)
        panEquity.Size = New Size(Me.Width, Me.Height)
        panFutures.Size = panEquity.Size
        panFx.Size = panEquity.Size
        PictureBox1.Size = panEquity.Size
        PictureBox2.Size = panEquity.Size
        PictureBox3.Size = panEquity.Size

        place_from_top = 50
        del_hgt = 25
        hgt_opts = 27
        half_group_step = 40
        place_from_left_labels = 10
        place_from_left_inputs = 110

        place_from_left_groups = 205
        place_from_left = 155
        Dim wid_opts = 115
        Dim hgt_groups = 60


        'put all points in order of Y and X coordinates/location from top to bottom
        'set equ start from top

        cboType.Location = New Point(place_from_left_labels, 10)
        Clone2.Location = New Point(210, 10)

        labCount.Location = New Point(285, 15)
        MonthCalendar1.Location = New Point(130, place_from_top)

        radToday.Location = New Point(place_from_left_labels, place_from_top)
        place_from_top += del_hgt
        labToday.Location = New Point(place_from_left_labels, place_from_top)
        place_from_top += del_hgt
        radExpiry.Location = New Point(place_from_left_labels, place_from_top)
        place_from_top += del_hgt
        labExpiry.Location = New Point(place_from_left_labels, place_from_top)
        place_from_top += del_hgt
        radSettlement.Location = New Point(place_from_left_labels, place_from_top)
        place_from_top += del_hgt
        labSett.Location = New Point(place_from_left_labels, place_from_top)
        place_from_top += del_hgt
        ' This second step leaves an empty row, so place_from_top ends at 50 + 7 × 25 = 225, where
        ' the input rows and option groups start.
        place_from_top += del_hgt

        ' Group boxes use hgt_groups (60) as their height. groDom_Fgn is 25 wider and sits 25
        ' further left, so all three groups end at x = 295.
        groBuySell.Size = New Size(wid_opts - 25, hgt_groups)
        GroPutCall.Size = New Size(wid_opts - 25, hgt_groups)
        groDom_Fgn.Size = New Size(wid_opts, hgt_groups)

        Dim locy = place_from_top
        groBuySell.Location = New Point(place_from_left_groups, locy)
        ' The option groups are spaced 2 × half_group_step = 80 apart, at y = 225, 305 and
        ' 385.
        locy += 2 * half_group_step
        GroPutCall.Location = New Point(place_from_left_groups, locy)
        locy += 2 * half_group_step
        groDom_Fgn.Location = New Point(180, locy)

        ' Input rows restart at y = 225 beside the groups and step by 27: spot 225, strike 252,
        ' rate 279, yield or units 306, volatility 333, quantity 360, expiry days 387, settlement
        ' days 414.
        locy = place_from_top
        labSpot.Location = New Point(place_from_left_labels, locy)
        txtSpot.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labStrike.Location = New Point(place_from_left_labels, locy)
        txtStrike.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labR.Location = New Point(place_from_left_labels, locy)
        txtR.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labD.Location = New Point(place_from_left_labels, locy)
        txtD.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labVol.Location = New Point(place_from_left_labels, locy)
        txtVol.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labQ.Location = New Point(place_from_left_labels, locy)
        txtQ.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labExpiryDays.Location = New Point(place_from_left_labels, locy)
        labnExp.Location = New Point(place_from_left_inputs, locy)
        locy += hgt_opts
        labSettleDays.Location = New Point(place_from_left_labels, locy)
        labNSett.Location = New Point(place_from_left_inputs, locy)

        ' Leaves a gap of one and a half rows before the results: 414 + 27 × 1.5 = 454.5, which
        ' CInt rounds to the even value 454. locy0 keeps this start so each asset's result block
        ' begins at the same height.
        locy = CInt(locy + hgt_opts * 1.5)
        Dim locy0 = locy
        Label6.Location = New Point(place_from_left_labels, locy)
        eqPrice.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label5.Location = New Point(place_from_left_labels, locy)
        eqMarketValue.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label4.Location = New Point(place_from_left_labels, locy)
        eqDelta.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label3.Location = New Point(place_from_left_labels, locy)
        eqDeltaShares.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label2.Location = New Point(place_from_left_labels, locy)
        eqF.Location = New Point(place_from_left, locy)

        locy = locy0
        Label11.Location = New Point(place_from_left_labels, locy)
        fuPrice.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label10.Location = New Point(place_from_left_labels, locy)
        fuMarketValue.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label9.Location = New Point(place_from_left_labels, locy)
        fuDelta.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label8.Location = New Point(place_from_left_labels, locy)
        fuDeltaContracts.Location = New Point(place_from_left, locy)

        ' The FX block has seven rows, the most of any type, and ends at 454 + 6 × 27 = 616,
        ' inside the 695-pixel form.
        locy = locy0
        Label15.Location = New Point(place_from_left_labels, locy)
        fxPrice.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label14.Location = New Point(place_from_left_labels, locy)
        fxMarketValue.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label13.Location = New Point(place_from_left_labels, locy)
        fxDelta.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label12.Location = New Point(place_from_left_labels, locy)
        fxSpotDeltaAmount.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label7.Location = New Point(place_from_left_labels, locy)
        fxForwardDelta.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label16.Location = New Point(place_from_left_labels, locy)
        fxForwardDeltaAmount.Location = New Point(place_from_left, locy)
        locy += hgt_opts
        Label17.Location = New Point(place_from_left_labels, locy)
        fxForward.Location = New Point(place_from_left, locy)
    End Sub
    ''' <summary>
    ''' Recomputes the option price and risk figures for the current asset type from the text fields
    ''' and writes them to that type's result labels. It runs on every keystroke in an input box, so
    ''' incomplete text is priced too. Val reads the leading number and yields 0 for text that is
    ''' not numeric. Rates and volatility are entered as percentages, and day counts become years on
    ''' a 365-day basis: 73 days gives t = 0.2, and a volatility of "25" gives 0.25.
    ''' </summary>
    Sub Pricer()

        Dim s, X, t, ts, r, q, sig, cost, deltav, fwdDelta, fwdDeltaAmount, df, f, deltasg, mktval As Double
        Dim shares As Double
        Dim PutOrCall As String
        Dim w, sf As Integer

        s = Val(txtSpot.Text)
        X = Val(txtStrike.Text)
        t = Val(labnExp.Text) / 365
        ts = Val(labNSett.Text) / 365
        r = Val(txtR.Text) * 0.01
        q = Val(txtD.Text) * 0.01
        sig = Val(txtVol.Text) * 0.01
        ' w carries the option's sign for deltas, because both pricers return put deltas as
        ' positive numbers. sf is +1 for a bought position and -1 for a sold one, so market value
        ' and delta amounts flip sign for sells.
        If radCall.Checked Then
            PutOrCall = "C"
            w = 1
        Else
            PutOrCall = "P"
            w = -1
        End If
        If radBuy.Checked Then
            sf = 1
        Else
            sf = -1
        End If
        Select Case cboType.Text
            Case "Equity"


                ' Expiry time t drives d1 and d2, while settlement time ts sets the discounting,
                ' so a later settlement lowers the price without changing the volatility term.
                cost = BlackScholes("pr", PutOrCall, s, X, t, ts, r, q, sig)
                deltav = BlackScholes("d", PutOrCall, s, X, t, ts, r, q, sig)
                shares = Val(txtQ.Text)
                ' A negative quantity is shown in red; each value and amount below follows the
                ' same red-for-negative rule.
                If shares < 0 Then
                    txtQ.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    txtQ.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                ' Worked example: a bought put with delta 0.4 on 100 shares gives deltasg = -1 ×
                ' 0.4 × 100 × 1 = -40, and selling it gives +40.
                mktval = cost * shares * sf
                deltasg = w * deltav * shares * sf
                ' Forward price of the spot to settlement: with spot 100, rate 3%, yield 2% and ts
                ' = 1, f = 100 × e^0.01 ≈ 101.01.
                f = s * Math.Exp((r - q) * ts)
                eqPrice.Text = Format(cost, "#####.####")
                eqDelta.Text = Format(deltav, "#.###")
                eqMarketValue.Text = Format(mktval, "##,###,###.##")
                If mktval < 0 Then
                    eqMarketValue.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    eqMarketValue.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                eqDeltaShares.Text = Format(deltasg, "#,###.##")
                If deltasg < 0 Then
                    eqDeltaShares.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    eqDeltaShares.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                eqF.Text = Format(f, "####.##")
            Case "Futures"
                ' The discount factor uses settlement time. txtD is then read again without the
                ' percent scaling, because for futures it holds the units per contract rather than
                ' a yield.
                df = Math.Exp(-r * ts)
                q = Val(txtD.Text)
                shares = Val(txtQ.Text)
                If shares < 0 Then
                    txtQ.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    txtQ.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                cost = Option_on_Futures("pr", PutOrCall, s, X, sig, df, t, ts)
                deltav = Option_on_Futures("d", PutOrCall, s, X, sig, df, t, ts)
                ' Market value is scaled by units and contracts: a price of 5 with 1000 units and
                ' 2 bought contracts gives 5 × 1000 × 2 = 10000. The delta amount is counted in
                ' contracts, so units are not applied to it.
                mktval = cost * q * shares * sf
                deltasg = w * deltav * shares * sf
                fuPrice.Text = Format(cost, "#####.####")
                fuDelta.Text = Format(deltav, "#.###")
                fuMarketValue.Text = Format(mktval, "##,###,###.##")
                If mktval < 0 Then
                    fuMarketValue.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    fuMarketValue.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                fuDeltaContracts.Text = Format(deltasg, "#,###.##")
                If deltasg < 0 Then
                    fuDeltaContracts.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    fuDeltaContracts.ForeColor = Color.FromArgb(0, 0, 0)
                End If

            Case "FX"
                ' For the foreign-to-domestic direction, spot and strike are inverted before
                ' pricing; for example, spot 1.35 becomes about 0.7407. The zero checks avoid
                ' dividing by zero, and when either input is zero the direct quotes are priced
                ' instead.
                If radFgn_Dom.Checked And s <> 0 And X <> 0 Then
                    s = 1 / s
                    X = 1 / X
                End If
                cost = BlackScholes("pr", PutOrCall, s, X, t, ts, r, q, sig)
                deltav = BlackScholes("d", PutOrCall, s, X, t, ts, r, q, sig)
                ' Dividing by e^(-q·ts) removes the foreign discount from the spot delta, which
                ' leaves the forward delta as CND(±d1) itself.
                fwdDelta = deltav / Math.Exp(-q * ts)
                shares = Val(txtQ.Text)
                If shares < 0 Then
                    txtQ.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    txtQ.ForeColor = Color.FromArgb(0, 0, 0)
                End If

                ' The forward is built from the possibly inverted spot and then inverted back, so
                ' it is shown in the quotation direction the user entered.
                f = s * Math.Exp((r - q) * ts)
                If radFgn_Dom.Checked Then
                    f = 1 / f
                End If
                ' With no units multiplier, market value and delta amounts are in units of the
                ' amount typed in txtQ, which the label calls the foreign amount.
                mktval = cost * shares * sf
                deltasg = w * deltav * shares * sf
                fwdDeltaAmount = w * fwdDelta * shares * sf
                fxPrice.Text = Format(cost, "#####.######")
                fxMarketValue.Text = Format(mktval, "##,###,###.##")
                If mktval < 0 Then
                    fxMarketValue.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    fxMarketValue.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                fxDelta.Text = Format(deltav, "#.###")
                fxSpotDeltaAmount.Text = Format(deltasg, "###,###.##")
                If deltasg < 0 Then
                    fxSpotDeltaAmount.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    fxSpotDeltaAmount.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                fxForwardDelta.Text = Format(fwdDelta, "#.###")
                fxForwardDeltaAmount.Text = Format(fwdDeltaAmount, "###,###.##")
                If deltasg < 0 Then
                    fxForwardDeltaAmount.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    fxForwardDeltaAmount.ForeColor = Color.FromArgb(0, 0, 0)
                End If
                fxForward.Text = Format(f, "###.####")
        End Select
    End Sub
    ''' <summary>
    ''' Values a futures option with Black's formula. d1 uses only log moneyness and half the
    ''' variance, and both legs are multiplied by the discount factor df that the caller supplies.
    ''' Greek "pr" returns the price and "d" the undiscounted delta, which is positive for puts as
    ''' well as calls; any other Greek returns 0. A non-positive futures price, a zero strike or any
    ''' runtime error caught by the handler leaves the result at 0.
    ''' </summary>
    Public Function Option_on_Futures(ByVal Greek As String, ByVal PutOrCall As String, ByVal f As Double, ByVal K As Double, ByVal sig As Double, ByVal df As Double, ByVal t As Double, ByVal ts As Double) As Double
        Dim d1, d2 As Double
        ' Black's formula for futures options
        On Error GoTo L2
        If f <= 0 Or K = 0 Then Exit Function
        ' A volatility of 0 or less is replaced by a near-zero value, so such inputs price as
        ' almost deterministic.
        If sig <= 0 Then sig = 0.0000001
        ' An expiry time of zero or less is replaced with a tiny positive value, so the square
        ' root and the division in d1 stay finite.
        If t <= 0 Then t = 0.0000001
        If sig > 0.00000001 Then d1 = (Math.Log(f / K) + sig ^ 2 * t / 2) / (sig * t ^ 0.5) Else d1 = 10

        d2 = d1 - sig * t ^ 0.5
        Select Case Greek
            Case "pr"
                ' The put price uses CND(-d2) and CND(-d1), which reflects the call formula
                ' through the symmetry of the normal distribution.
                If UCase(PutOrCall) = "C" Then Option_on_Futures = (f * CND(d1) - K * CND(d2)) * df Else Option_on_Futures = (K * CND(-d2) - f * CND(-d1)) * df
            Case "d"
                If UCase(PutOrCall) = "C" Then Option_on_Futures = CND(d1) Else Option_on_Futures = CND(-d1)
        End Select
L2:
        Exit Function
    End Function

    ''' <summary>
    ''' Generalised Black–Scholes with a continuous yield q. d1 and d2 use expiry time t, while both
    ''' the spot and the strike leg are discounted over settlement time ts. A non-positive spot,
    ''' strike or time, and a zero volatility, are replaced with tiny positive values so Log and the
    ''' division stay defined. Near such limits the price tends to the difference of the two
    ''' discounted legs or to 0. "pr" gives the price and "d" the delta scaled by e^(-q·ts),
    ''' positive for puts as well as calls.
    ''' </summary>
    Public Function BlackScholes(ByVal Greek As String, ByVal Phi As String, ByVal s As Double, ByVal X As Double, ByVal t As Double, ByVal ts As Double, ByVal r As Double, ByVal q As Double, ByVal sig As Double) As Double
        ' determine BlackScholes numbers and evaluate the greeks
        Dim d1, d2 As Double

        If s <= 0 Then s = 1 * 10 ^ -11
        If X <= 0 Then X = 1 * 10 ^ -11
        If sig = 0 Then sig = 1 * 10 ^ -10
        If t <= 0 Then t = 1 * 10 ^ -9
        d1 = (Math.Log(s / X) + (r - q + sig ^ 2 * 0.5) * t) / (sig * t ^ 0.5)
        d2 = d1 - sig * t ^ 0.5
        Select Case Greek
            Case "pr"
                If UCase(Phi) = "C" Then
                    BlackScholes = s * Math.Exp(-q * ts) * CND(d1) - X * Math.Exp(-r * ts) * CND(d2)
                Else
                    BlackScholes = X * Math.Exp(-r * ts) * CND(-d2) - s * Math.Exp(-q * ts) * CND(-d1)
                End If
            Case "d"
                If UCase(Phi) = "C" Then
                    BlackScholes = Math.Exp(-q * ts) * CND(d1)
                Else
                    BlackScholes = Math.Exp(-q * ts) * CND(-d1)
                End If
            Case Else
                BlackScholes = 0

        End Select
    End Function

    ''' <summary>
    ''' Standard normal cumulative distribution function. It evaluates the lower tail at -|X| with a
    ''' rational approximation below the cutoff and a continued fraction above it, then mirrors the
    ''' result for positive X. Worked example: CND(0) has L = 0, dCND = 1, K = 220.206867912376 and
    ''' den = 440.413735824752, giving exactly 0.5.
    ''' </summary>
    Public Function CND(ByVal X As Double) As Double
        ' cumulative normal density function
        Dim L, K, den, dCND As Double

        L = Math.Abs(X)
        ' Beyond |X| = 37 the tail is taken as 0, so CND returns 1 for X > 37 and 0 for X < -37.
        If L > 37 Then
            CND = 0
        Else
            dCND = Math.Exp(-L ^ 2 / 2)
            ' Below the cutoff, the tail is dCND times the ratio of two polynomials in L. Each
            ' polynomial is evaluated by Horner's rule, starting from the highest coefficient.
            If L < 7.07106781186547 Then
                K = 0.0352624965998911 * L + 0.700383064443688
                K = K * L + 6.37396220353165
                K = K * L + 33.912866078383
                K = K * L + 112.079291497871
                K = K * L + 221.213596169931
                K = K * L + 220.206867912376
                den = 0.0883883476483184 * L + 1.75566716318264
                den = den * L + 16.064177579207
                den = den * L + 86.7807322029461
                den = den * L + 296.564248779674
                den = den * L + 637.333633378831
                den = den * L + 793.826512519948
                den = den * L + 440.413735824752
                CND = dCND * K / den
            Else
                ' Above the cutoff, the tail is dCND divided by a continued fraction in L, built
                ' from the inside out, and by the constant factor on the final line.
                K = L + 0.65
                K = L + 4 / K
                K = L + 3 / K
                K = L + 2 / K
                K = L + 1 / K
                CND = dCND / (K * 2.506628274631)
            End If
        End If
        ' Take account of negative x.
        If X > 0 Then CND = 1 - CND

    End Function


    ''' <summary>
    ''' Returns the current culture's short date pattern with long month names (MMMM), month
    ''' abbreviations (MMM) and long day names (dddd) cut to their two-letter forms; "dd MMMM yyyy"
    ''' becomes "dd MM yyyy". MMMM is tested first, because replacing MMM inside MMMM would leave
    ''' MMM behind.
    ''' </summary>
    Private Function CheckDateFormat1()
        ' Treat the date according to the local setting option in Options fo Regional and Language
        Dim pattern As String = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
        If pattern.Contains("MMMM") Then
            pattern = pattern.Replace("MMMM", "MM")
        ElseIf pattern.Contains("MMM") Then
            pattern = pattern.Replace("MMM", "MM")
        End If
        If pattern.Contains("dddd") Then pattern = pattern.Replace("dddd", "dd")
        Return pattern
    End Function
    ''' <summary>
    ''' Loads starting dates and inputs for the selected asset type, then reprices. Date labels are
    ''' reset only while they still hold their designer placeholder text, so later type changes keep
    ''' dates the user picked, but the input boxes are overwritten on every call. Each input
    ''' assignment fires its TextChanged handler and reprices on a mix of old and new values; the
    ''' final Pricer call works from the full new set.
    ''' </summary>
    Public Sub Set_Initial_Values()

        'The text is merely a place holder so set initial values 
        Dim ClickedDayFrm, TheMonthFrm As Integer
        Dim dayPart, ShortMonth_Frm, ThisYear_Frm As String
        Dim edate As Date

        ' Today defaults to the calendar's current selection and also sets the shared TodayDate.
        ' The label is written as a two-digit day, the first three letters of the month name in
        ' the current culture and a four-digit year, joined by hyphens. DateSelected writes the
        ' same form, and GetDateFromBasics reads it.
        If labToday.Text = "labToday" Then
            radToday.Checked = True

            edate = Me.MonthCalendar1.SelectionStart
            TodayDate = edate
            ClickedDayFrm = DateAndTime.Day(edate)
            TheMonthFrm = DateAndTime.Month(edate)
            ThisYear_Frm = Format(DateAndTime.Year(edate), "0000")
            ShortMonth_Frm = Mid(MonthName(TheMonthFrm, False), 1, 3)
            dayPart = Format(ClickedDayFrm, "00")
            labToday.Text = dayPart & "-" & ShortMonth_Frm & "-" & ThisYear_Frm
        End If
        If labExpiry.Text = "labExpiry" Then labExpiry.Text = ""

        If labSett.Text = "labSett" Then labSett.Text = ""

        ' Cleared day counts make Val return 0, so the first prices use zero expiry time, which
        ' the pricers raise to a tiny positive value.
        If labnExp.Text = "nExp" Then labnExp.Text = ""

        If labNSett.Text = "nSett" Then labNSett.Text = ""

        Select Case cboType.Text
            Case "Equity"

                txtStrike.Text = "100"
                txtSpot.Text = "100"
                txtR.Text = "3"
                txtD.Text = "2"
                txtVol.Text = "25"
                txtQ.Text = "100"
            Case "Futures"

                txtStrike.Text = "100"
                txtSpot.Text = "100"
                txtR.Text = "3"
                ' For futures, txtD holds units per contract, so 1000 here is a quantity, not a
                ' percentage.
                txtD.Text = "1000"
                txtVol.Text = "25"
                txtQ.Text = "1"
            Case "FX"

                txtStrike.Text = "1.35"
                txtSpot.Text = "1.35"
                txtR.Text = "3"
                txtD.Text = "4"
                txtVol.Text = "7"
                txtQ.Text = "100000"
        End Select

        Pricer()


    End Sub

    ''' <summary>
    ''' Switches asset type. All three panels are first moved far to the right, outside the
    ''' 325-pixel-wide form, and only the chosen one is brought back to the origin. Labels are
    ''' renamed to fit the type, and groDom_Fgn is shown only for FX. Set_Initial_Values then loads
    ''' that type's defaults and reprices.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboType.SelectedIndexChanged
        setup_Colors()
        panEquity.Location = New Point(1000, 0)
        panFutures.Location = New Point(1600, 0)
        panFx.Location = New Point(2200, 0)
        groDom_Fgn.Visible = False
        labSpot.Text = "Spot"


        Select Case cboType.Text
            Case "Equity"
                radSettlement.Text = "Settlement"
                labR.Text = "Int Rate %"
                labD.Text = "Div Yield %"
                labQ.Text = "Shares"
                panEquity.Location = New Point(0, 0)
            Case "Futures"
                radSettlement.Text = "Last Trading Day"
                labSpot.Text = "Futures"
                labR.Text = "Int Rate %"
                labD.Text = "Units"
                labQ.Text = "Contracts"
                panFutures.Location = New Point(0, 0)
            Case "FX"
                radSettlement.Text = "Settlement"
                groDom_Fgn.Visible = True
                labR.Text = "Dom r%"
                labD.Text = "Fgn r%"
                labQ.Text = "Fgn Amt"
                panFx.Location = New Point(0, 0)
        End Select

        Call Set_Initial_Values()
    End Sub

    ''' <summary>
    ''' Opens a new copy of this form holding the same asset type, option choices, dates, inputs and
    ''' results. All values are read into locals first, because showing the new form runs its Load
    ''' handler, and selecting its asset type runs Set_Initial_Values; both overwrite its inputs
    ''' with defaults.
    ''' </summary>
    Private Sub Clone2_Click(sender As Object, e As EventArgs) Handles Clone2.Click
        Dim AssetACT As String = cboType.Text
        Dim CallChecked As Boolean = radCall.Checked
        Dim BuyChecked As Boolean = radBuy.Checked
        Dim fromDom As Boolean = radDom_Fgn.Checked
        Dim labToday1 As String = Me.labToday.Text
        Dim labExpiry1 As String = Me.labExpiry.Text
        Dim labSett1 As String = Me.labSett.Text
        Dim labNExp1 As String = Me.labnExp.Text
        Dim labNSett1 As String = Me.labNSett.Text
        Dim txtStrike1 As String = Me.txtStrike.Text
        Dim txtSpot1 As String = Me.txtSpot.Text
        Dim txtR1 As String = Me.txtR.Text
        Dim txtD1 As String = Me.txtD.Text
        Dim txtVol1 As String = Me.txtVol.Text
        Dim txtQ1 As String = Me.txtQ.Text

        ' Following three variables used to set the calendar
        Dim savedTheDay As Integer = DateAndTime.Day(MonthCalendar1.SelectionStart)
        Dim savedTheMonth As Integer = Month(MonthCalendar1.SelectionStart)
        Dim savedTheYear As Integer = Year(MonthCalendar1.SelectionStart)


        Dim eqPrice1 As String = Me.eqPrice.Text
        Dim eqDelta1 As String = Me.eqDelta.Text
        Dim eqMV1 As String = Me.eqMarketValue.Text
        Dim eqDS1 As String = Me.eqDeltaShares.Text
        Dim eqF1 As String = Me.eqF.Text
        Dim fuPrice1 As String = Me.fuPrice.Text
        Dim fuDelta1 As String = Me.fuDelta.Text
        Dim fuMV1 As String = Me.fuMarketValue.Text
        Dim fuDC1 As String = Me.fuDeltaContracts.Text
        Dim fxPrice1 As String = Me.fxPrice.Text
        Dim fxMV1 As String = Me.fxMarketValue.Text
        Dim fxDelta1 As String = Me.fxDelta.Text
        Dim fxSDA1 As String = Me.fxSpotDeltaAmount.Text
        Dim fxFD1 As String = Me.fxForwardDelta.Text
        Dim fxFDA1 As String = Me.fxForwardDeltaAmount.Text
        Dim fxFor1 As String = Me.fxForward.Text

        ' This one creates a new form
        Dim F As New Form2
        ' The clone's number is one past the current end of Forms. It is shown in labCount, and
        ' the closing handler parses it back to find the clone's slot in Index1.
        Dim n = UBound(Forms) + 1
        F.labCount.Text = Format(n, "##0")

        ReDim Preserve Forms(n)
        ReDim Preserve Index1(n)
        Forms(n) = F
        Index1(n) = True
        F.Show()

        ' The asset type is selected before the inputs are copied, because a type change reloads
        ' defaults. Each copied input then reprices through its TextChanged handler, and the
        ' copied result texts are written afterwards.
        With F
            cboType.Text = AssetACT
            Select Case AssetACT
                Case "Equity"
                    .cboType.SelectedIndex = 0
                Case "Futures"
                    .cboType.SelectedIndex = 1
                Case "FX"
                    .cboType.SelectedIndex = 2

            End Select
            If CallChecked Then
                .radCall.Checked = True
            Else
                .radPut.Checked = True
            End If
            If BuyChecked Then
                .radBuy.Checked = True
            Else
                .radSell.Checked = True
            End If
            If fromDom Then
                .radDom_Fgn.Checked = True
            Else
                .radFgn_Dom.Checked = True
            End If

            .labToday.Text = labToday1
            .labExpiry.Text = labExpiry1
            .labSett.Text = labSett1
            .labnExp.Text = labNExp1
            .labNSett.Text = labNSett1
            .txtStrike.Text = txtStrike1
            .txtSpot.Text = txtSpot1
            .txtR.Text = txtR1
            .txtD.Text = txtD1
            .txtVol.Text = txtVol1
            .txtQ.Text = txtQ1

            .eqPrice.Text = eqPrice1
            .eqDelta.Text = eqDelta1
            .eqMarketValue.Text = eqMV1
            .eqDeltaShares.Text = eqDS1
            .eqF.Text = eqF1
            .fuPrice.Text = fuPrice1
            .fuDelta.Text = fuDelta1
            .fuMarketValue.Text = fuMV1
            .fuDeltaContracts.Text = fuDC1
            .fxPrice.Text = fxPrice1
            .fxMarketValue.Text = fxMV1
            .fxDelta.Text = fxDelta1
            .fxSpotDeltaAmount.Text = fxSDA1
            .fxForwardDelta.Text = fxFD1
            .fxForwardDeltaAmount.Text = fxFDA1
            .fxForward.Text = fxFor1

            ' The calendar selection is rebuilt from the saved year, month and day, so the clone
            ' highlights the same date.
            .MonthCalendar1.SelectionStart = New Date(savedTheYear, savedTheMonth, savedTheDay)
            .MonthCalendar1.SelectionEnd = New Date(savedTheYear, savedTheMonth, savedTheDay)
        End With
    End Sub

    ''' <summary>
    ''' Every input box and radio button reprices on change, so results follow the latest entry.
    ''' Switching a radio pair fires both of its handlers, so Pricer runs twice.
    ''' </summary>
    Private Sub txtR_TextChanged(sender As Object, e As EventArgs) Handles txtR.TextChanged
        Pricer()
    End Sub

    Private Sub txtD_TextChanged(sender As Object, e As EventArgs) Handles txtD.TextChanged
        Pricer()
    End Sub

    Private Sub txtVol_TextChanged(sender As Object, e As EventArgs) Handles txtVol.TextChanged
        Pricer()
    End Sub

    Private Sub txtQ_TextChanged(sender As Object, e As EventArgs) Handles txtQ.TextChanged
        Pricer()
    End Sub

    Private Sub radBuy_CheckedChanged(sender As Object, e As EventArgs) Handles radBuy.CheckedChanged
        Pricer()
    End Sub

    Private Sub radSell_CheckedChanged(sender As Object, e As EventArgs) Handles radSell.CheckedChanged
        Pricer()
    End Sub

    Private Sub radCall_CheckedChanged(sender As Object, e As EventArgs) Handles radCall.CheckedChanged
        Pricer()
    End Sub

    Private Sub radPut_CheckedChanged(sender As Object, e As EventArgs) Handles radPut.CheckedChanged
        Pricer()
    End Sub

    Private Sub radDom_Fgn_CheckedChanged(sender As Object, e As EventArgs) Handles radDom_Fgn.CheckedChanged
        Pricer()
    End Sub

    Private Sub radFgn_Dom_CheckedChanged(sender As Object, e As EventArgs) Handles radFgn_Dom.CheckedChanged
        Pricer()
    End Sub


    ''' <summary>
    ''' Writes the clicked date into the date label whose radio button is checked. It then rebuilds
    ''' the shared TodayDate, ExpiryDate and SettlementDate from the labels and derives the day
    ''' counts that Pricer reads. An empty expiry or settlement label is treated as today, which
    ''' gives 0 days.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Dim edate As Date
        Dim ClickedDayFrm, TheMonthFrm As Integer
        Dim ShortMonth_Frm, ThisYear_Frm, dayPart As String

        edate = Me.MonthCalendar1.SelectionStart
        ClickedDayFrm = DateAndTime.Day(edate)
        TheMonthFrm = DateAndTime.Month(edate)
        ThisYear_Frm = Format(DateAndTime.Year(edate), "0000")
        ShortMonth_Frm = Mid(MonthName(TheMonthFrm, False), 1, 3)
        dayPart = Format(ClickedDayFrm, "00")

        If radToday.Checked = True Then

            labToday.Text = dayPart & "-" & ShortMonth_Frm & "-" & ThisYear_Frm
        End If
        If radExpiry.Checked = True Then
            labExpiry.Text = dayPart & "-" & ShortMonth_Frm & "-" & ThisYear_Frm
        End If
        If radSettlement.Checked = True Then
            labSett.Text = dayPart & "-" & ShortMonth_Frm & "-" & ThisYear_Frm
        End If
        ' The labels are parsed back with DateValue in the current culture, so the stored dates
        ' come from the label text rather than from the calendar.
        If labToday.Text <> "" Then
            TodayDate = DateValue(labToday.Text)
        End If
        If labExpiry.Text <> "" Then
            ExpiryDate = DateValue(labExpiry.Text)
        Else
            ExpiryDate = TodayDate
        End If
        If labSett.Text <> "" Then
            SettlementDate = DateValue(labSett.Text)
        Else
            SettlementDate = TodayDate
        End If
        Dim days, daysSett As Double
        days = (ExpiryDate - TodayDate).TotalDays
        labnExp.Text = Format(days, "0")
        daysSett = (SettlementDate - TodayDate).TotalDays
        ' Settlement is never left before expiry: with expiry 30 days and settlement 28 days
        ' ahead, settlement is moved to the expiry date and both counts become 30. A past expiry
        ' gives a negative count, which the pricers raise to a tiny time.
        If daysSett < days Then
            SettlementDate = ExpiryDate
            labSett.Text = SettlementDate
            daysSett = days
        End If
        labNSett.Text = Format(daysSett, "0")
        Pricer()
    End Sub

    ''' <summary>
    ''' Rebuilds a date from text in the label form written by DateSelected. Characters 1–2 are the
    ''' day, 4–6 the month abbreviation and 8–11 the year; they are joined with slashes and parsed
    ''' by DateValue under the current culture.
    ''' </summary>
    Private Function GetDateFromBasics(strin) As Date
        Dim day, month, year As String

        day = Mid(strin, 1, 2)
        month = Mid(strin, 4, 3)
        year = Mid(strin, 8, 4)

        Return DateValue(day & "/" & month & "/" & year)
    End Function

    Private Sub labCount_Click(sender As Object, e As EventArgs) Handles labCount.Click

    End Sub

    ''' <summary>
    ''' On close, clears this window's flag in Index1, using the number shown in labCount, then
    ''' checks whether any window is still flagged open. If none is, Form1's load button is enabled
    ''' again and both shared arrays are reset to a single element, so the next clone is numbered 1.
    ''' </summary>
    Private Sub Form2_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Dim num As Integer
        Dim flagIsopen As Boolean
        Dim i As Integer

        num = CInt(Val(labCount.Text))
        Index1(num) = False
        flagIsopen = False
        For i = 0 To UBound(Index1)
            If Index1(i) = True Then
                flagIsopen = True
                Exit For
            End If
        Next
        If Not flagIsopen Then
            Form1.btLoad.Enabled = True
            ReDim Forms(0)
            ReDim Index1(0)
        End If
    End Sub



    ''' <summary>
    ''' Spot and strike changes reprice immediately, like the other inputs.
    ''' </summary>
    Private Sub txtSpot_TextChanged(sender As Object, e As EventArgs) Handles txtSpot.TextChanged
        Pricer()
    End Sub

    Private Sub txtStrike_TextChanged(sender As Object, e As EventArgs) Handles txtStrike.TextChanged
        Pricer()
    End Sub
End Class
