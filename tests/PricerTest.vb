Imports System.Reflection

''' <summary>
''' Each test starts from a fresh main window, the default instance that the program starts, with
''' no pricer window open.
''' </summary>
<Collection("Windows")>
Public MustInherit Class PricerTest
    Protected ReadOnly Main As Option1.Form1

    Protected Sub New()
        For Each w In If(Option1.Forms, {})
            If w IsNot Nothing Then w.Dispose()
        Next
        Option1.Forms = Nothing
        Option1.Index1 = Nothing
        Option1.My.MyProject.Forms.Form1 = Nothing
        Main = Option1.My.MyProject.Forms.Form1
        Main.Show()
    End Sub

    ''' <summary>Presses Load and returns pricer window 1.</summary>
    Protected Function LoadWindow() As Option1.Form2
        Main.btLoad.PerformClick()
        Return Option1.Forms(1)
    End Function

    ''' <summary>Checks the date button and picks the date on the calendar, as a click does.</summary>
    Protected Shared Sub Pick(target As RadioButton, d As Date)
        Dim w = CType(target.FindForm(), Option1.Form2)
        target.Checked = True
        w.MonthCalendar1.SetDate(d)
        GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(w.MonthCalendar1, {New DateRangeEventArgs(d, d)})
    End Sub

    ''' <summary>Today 1 Jan 2025 and expiry a year on, so t = ts = 1.</summary>
    Protected Shared Sub OneYear(w As Option1.Form2)
        Pick(w.radToday, #1/1/2025#)
        Pick(w.radExpiry, #1/1/2026#)
    End Sub

    Protected Shared ReadOnly Red As Color = Color.FromArgb(255, 0, 0)
End Class
