''' <summary>
''' Tests the main window in two ways: through the program's own entry point, and as an frmBase
''' shown directly. RunProgram calls the lambda on each timer tick of the program's message loop.
''' Each tick stores what it reads in outer variables, and the assertions run only after RunProgram
''' returns. Tests that show forms record the open forms first, so they count and close only the
''' forms they opened.
''' </summary>
Public Class frmBaseTests

    <Fact>
    Public Sub Start_ShowsMainWindowWithIconAndButtons()
        Dim title As String = Nothing, hasIcon As Boolean, buttons As String = Nothing
        RunProgram(Sub(tick)
                       Dim main As Form = Application.OpenForms.Cast(Of Form).First(Function(f) TypeOf f Is frmBase)
                       title = main.Text
                       hasIcon = main.Icon IsNot Nothing
                       ' Texts are joined in tab order, so the assertion checks the order of the
                       ' buttons as well as their captions.
                       buttons = String.Join(",", main.Controls.Cast(Of Control).OrderBy(Function(c) c.TabIndex).Select(Function(c) c.Text))
                       main.Close()
                   End Sub)
        Assert.Equal("カラーチャート", title)
        Assert.True(hasIcon)
        Assert.Equal("カラーチャート追加,終了", buttons)
    End Sub

    <Fact>
    Public Sub ColorChart_OpensNumberedChartsAndNeverReusesANumber()
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Dim frm As New frmBase
        frm.Show()
        Try
            frm.cmdColorChart.PerformClick()
            frm.cmdColorChart.PerformClick()
            ' Forms open before the test are filtered out, so leftovers from other tests are not
            ' counted as charts.
            Dim charts = Application.OpenForms.OfType(Of frmColorSample).Where(Function(o) Not before.Contains(o)).ToList()
            Assert.Equal({"Sample_1", "Sample_2"}, charts.Select(Function(c) c.Text).ToArray())
            Assert.Equal(FormBorderStyle.None, charts(0).FormBorderStyle)
            charts(0).Close()
            ' Closing Sample_1 and clicking again must give Sample_3, so the number does not come
            ' from how many charts are open now.
            frm.cmdColorChart.PerformClick()
            Assert.Equal("Sample_3", Application.OpenForms.OfType(Of frmColorSample).Where(Function(o) Not before.Contains(o)).Last().Text)
        Finally
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) Not before.Contains(o)).ToList()
                f.Close()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Quit_EndsTheProgramWhileAChartIsOpen()
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Dim stillRunning As Boolean = False
        Dim main As frmBase = Nothing
        RunProgram(Sub(tick)
                       ' The first tick opens one chart and then quits. If quitting ends the
                       ' program, no second tick comes and stillRunning stays False.
                       If tick = 1 Then
                           main = Application.OpenForms.OfType(Of frmBase).First()
                           main.cmdColorChart.PerformClick()
                           main.cmdQuit.PerformClick()
                       Else
                           ' The program did not end: close every window so the test itself ends.
                           stillRunning = True
                           For Each f In Application.OpenForms.Cast(Of Form).ToList()
                               f.Close()
                           Next
                       End If
                   End Sub)
        ' The charts still in OpenForms are gathered and closed before the assertions, so a
        ' failing assertion leaves no window behind.
        Dim charts = Application.OpenForms.OfType(Of frmColorSample).Where(Function(o) Not before.Contains(o)).ToList()
        For Each f In charts
            f.Close()
        Next
        Assert.False(stillRunning)
        Assert.True(main.IsDisposed)
        Assert.Single(charts)
    End Sub
End Class
