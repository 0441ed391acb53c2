''' <summary>
''' Serves as the main window: each Load click opens a Form2 entry window, stores it in the Forms
''' array and sets its Index1 flag when shown. Close All closes every flagged window, and Sum walks
''' the same slots to total market value and delta into DataGridView1. Both combo boxes choose which
''' instrument type is summed, and their change handlers rename grid columns 2 and 3 to match. Slot
''' 0 is never used, so every loop starts at 1.
''' </summary>
Public Class Form1
    Sub UnloadForm(ByVal f As String, Optional keepOriginal As Boolean = True)

        ' Slot 0 of Forms is never filled.
        For Each AllForms As Form2 In Forms
            If AllForms IsNot Nothing Then AllForms.Close()
        Next


    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reparenting the labels to the picture box lets them draw over the image rather than over
        ' the form behind it.
        labDeltaType.Parent = PictureBox2
        labMVType.Parent = PictureBox2

        With cboDeltaType
            .Items.Clear()
            .Items.Add("Equity")
            .Items.Add("Futures")
            .Items.Add("FX")
            ' Setting SelectedIndex raises SelectedIndexChanged, so the handler below gives column
            ' 3 its first header, "Equity Delta".
            .SelectedIndex = 0
        End With
        With cboMVType
            .Items.Clear()
            .Items.Add("Equity")
            .Items.Add("Futures")
            .Items.Add("FX")
            ' ALL is offered only for market value, so the delta sum always filters by a single
            ' type.
            .Items.Add("ALL")
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub cboDeltaType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDeltaType.SelectedIndexChanged

        DataGridView1.Columns(3).HeaderText = cboDeltaType.Text + " Delta"

    End Sub

    Private Sub btLoad_Click_2(sender As Object, e As EventArgs) Handles btLoad.Click
        ' Static keeps i across clicks; it is both the number shown on the new window and the slot
        ' used in both arrays.
        Static i As Integer = 1
        Dim F As New Form2

        F.labCount.Text = Format(i, "##0")
        ' ReDim Preserve grows both arrays to upper bound i while keeping earlier entries, so
        ' Forms and Index1 stay the same length.
        ReDim Preserve Forms(i), Index1(i)

        Forms(i) = F
        Index1(i) = True
        F.Show()
        btLoad.Enabled = False
    End Sub

    Private Sub btCloseAll_Click_1(sender As Object, e As EventArgs) Handles btCloseAll.Click
        Dim i As Integer

        ' Forms stays Nothing until the first Load click, and UBound would fail on it.
        If Forms Is Nothing Then Exit Sub
        For i = 1 To UBound(Forms)
            ' Closing the last open window shrinks both arrays back to one element mid-loop.
            If i <= UBound(Index1) AndAlso Index1(i) Then
                Forms(i).Close()
            End If
        Next

    End Sub

    Private Sub btSum_Click_1(sender As Object, e As EventArgs) Handles btSum.Click
        ' With no windows loaded, iCount is 0, the loop below does nothing, and the grid shows
        ' only a zero totals row.
        Dim iCount As Integer = If(Forms Is Nothing, 0, UBound(Forms))
        Dim i As Integer
        Dim p As Form2
        ' Row 0 stays unused; rows 1 to nRows hold one window each, and nRows never exceeds iCount.
        Dim data(iCount + 1, 3) As Object
        Dim totalMv, totalDelta As Double, nRows As Integer
        Dim mvTyp, deltaTyp As String


        totalMv = 0
        totalDelta = 0
        mvTyp = cboMVType.Text
        deltaTyp = cboDeltaType.Text
        nRows = 0

        For i = 1 To iCount
            If Index1(i) Then
                p = Forms(i)
                Dim vMv, vDelta As Double
                vMv = 0
                vDelta = 0
                ' Market value counts only when the window's own type matches the chosen one; ALL
                ' takes the field for whatever type the window has, and a window of any other type
                ' adds 0.
                Select Case mvTyp
                    Case "ALL"
                        Select Case p.cboType.Text
                            Case "Equity"
                                ' Removing commas lets Val read thousands separators, so "1,234.5"
                                ' becomes 1234.5, while empty text gives 0.
                                vMv = Val(Replace(p.eqMarketValue.Text, ",", ""))
                            Case "Futures"
                                vMv = Val(Replace(p.fuMarketValue.Text, ",", ""))
                            Case "FX"
                                vMv = Val(Replace(p.fxMarketValue.Text, ",", ""))
                        End Select
                    Case "Equity"
                        If p.cboType.Text = mvTyp Then vMv = Val(Replace(p.eqMarketValue.Text, ",", ""))
                    Case "Futures"
                        If p.cboType.Text = mvTyp Then vMv = Val(Replace(p.fuMarketValue.Text, ",", ""))
                    Case "FX"
                        If p.cboType.Text = mvTyp Then vMv = Val(Replace(p.fxMarketValue.Text, ",", ""))
                End Select
                ' Delta uses a different field per type, shares for Equity, contracts for Futures
                ' and spot amount for FX, and windows of other types add 0.
                Select Case deltaTyp
                    Case "Equity"
                        If p.cboType.Text = deltaTyp Then vDelta = Val(Replace(p.eqDeltaShares.Text, ",", ""))
                    Case "Futures"
                        If p.cboType.Text = deltaTyp Then vDelta = Val(Replace(p.fuDeltaContracts.Text, ",", ""))
                    Case "FX"
                        If p.cboType.Text = deltaTyp Then vDelta = Val(Replace(p.fxSpotDeltaAmount.Text, ",", ""))
                End Select
                ' Every open window gets a row, even when both values are 0 because its type was
                ' filtered out.
                nRows = nRows + 1
                data(nRows, 0) = Format(i, "##0")
                data(nRows, 1) = Format(vMv, "###0.##")
                data(nRows, 2) = Format(vDelta, "###0.##")
                totalMv = totalMv + vMv
                totalDelta = totalDelta + vDelta
            End If
        Next i
        With DataGridView1
            .Rows.Clear()

            ' The totals row labelled All comes first; the columns are blank, label or window
            ' number, MV and delta.
            .Rows.Add({"", "All", Format(totalMv, "###0.##"), Format(totalDelta, "###0.##")})
            For i = 1 To nRows
                .Rows.Add({"", data(i, 0), data(i, 1), data(i, 2)})

            Next
        End With

    End Sub

    Private Sub cboMVType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMVType.SelectedIndexChanged

        ' Column 2 is the MV column filled by btSum, so choosing FX gives the header "FX MV".
        DataGridView1.Columns(2).HeaderText = cboMVType.Text + " MV"


    End Sub
End Class
