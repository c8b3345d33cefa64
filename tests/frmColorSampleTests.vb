''' <summary>
''' Tests frmColorSample by creating it directly with a title, setting control values, and then
''' raising events with Raise or moving the focus. A focus move out of a text box runs its
''' validation. MessageBoxesOf closes the refusal box that a bad value opens, so the test does not
''' block, and returns its caption and text. Each test disposes the form through Using.
''' </summary>
Public Class frmColorSampleTests

    ''' <summary>
    ''' Caption and text joined by ':', in the form MessageBoxesOf reports them.
    ''' </summary>
    Private Const Refusal As String = "カラーサンプル:0～255 の間で数値を入力してください"

    <Fact>
    Public Sub Slider_RedrawsChartLabelsAndBoxesInTheirChannelColours()
        Using frm As New frmColorSample("Sample_1")
            frm.trcRed.Value = 255
            frm.trcGreen.Value = 10
            ' Setting Value does not raise Scroll, so the green slider's OnScroll is raised by
            ' hand. The redraw reads all three sliders, so red's 255 shows as well.
            Raise(frm.trcGreen, "OnScroll", EventArgs.Empty)
            Assert.Equal(Color.FromArgb(255, 10, 0), frm.lblColorChart.BackColor)
            Assert.Equal("(255,10,0)", frm.lblDec.Text)
            ' Hex digits are not padded: 10 shows as "A" and 0 as "0".
            Assert.Equal("(FF,A,0)", frm.lblHex.Text)
            Assert.Equal({"255", "10", "0"}, {frm.txtRed.Text, frm.txtGreen.Text, frm.txtBlue.Text})
            ' Each box's back colour is its own channel alone, so green 10 gives (0,10,0). Its
            ' fore colour is 255 minus each component of that, so (0,10,0) gives (255,245,255).
            Assert.Equal({Color.FromArgb(255, 0, 0), Color.FromArgb(0, 10, 0), Color.FromArgb(0, 0, 0)},
                         {frm.txtRed.BackColor, frm.txtGreen.BackColor, frm.txtBlue.BackColor})
            Assert.Equal({Color.FromArgb(0, 255, 255), Color.FromArgb(255, 245, 255), Color.FromArgb(255, 255, 255)},
                         {frm.txtRed.ForeColor, frm.txtGreen.ForeColor, frm.txtBlue.ForeColor})
        End Using
    End Sub

    <Fact>
    Public Sub TypedValue_IsRoundedAndMovesItsSliderWhenFocusLeaves()
        Using frm As New frmColorSample("Sample_1")
            frm.Show()
            frm.txtBlue.Focus()
            frm.txtBlue.Text = "12.6"
            ' Moving the focus to another box validates txtBlue: 12.6 rounds to 13, which is
            ' written back to the box and set on the slider.
            frm.txtRed.Focus()
            Assert.Equal(13, frm.trcBlue.Value)
            Assert.Equal("13", frm.txtBlue.Text)
            Assert.Equal("(0,0,13)", frm.lblDec.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypedValue_BlankNotNumericOrOutOfRangeIsRefusedAndKeepsFocus()
        Using frm As New frmColorSample("Sample_1")
            frm.Show()
            frm.txtGreen.Focus()
            ' The cases are blank, not numeric, 255.6 (which rounds to 256), negative, and too
            ' large for an Integer. Each must open exactly one box, keep txtGreen focused and
            ' leave the slider at 0.
            For Each typed In {"", "abc", "255.6", "-1", "9999999999"}
                frm.txtGreen.Text = typed
                Assert.Equal({Refusal}, MessageBoxesOf(Sub() frm.txtRed.Focus()))
                Assert.Same(frm.txtGreen, frm.ActiveControl)
                Assert.Equal(0, frm.trcGreen.Value)
            Next
            ' 255.4 rounds to 255, which is inside the range, so it is taken with no message box.
            frm.txtGreen.Text = "255.4"
            Assert.Empty(MessageBoxesOf(Sub() frm.txtRed.Focus()))
            Assert.Equal(255, frm.trcGreen.Value)
            ' The other two boxes refuse the too-large value as well. Each is reset to "0" so the
            ' next focus move passes validation.
            For Each box In {frm.txtRed, frm.txtBlue}
                box.Focus()
                box.Text = "9999999999"
                Assert.Equal({Refusal}, MessageBoxesOf(Sub() frm.txtGreen.Focus()))
                box.Text = "0"
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TypedValue_SameBoxAgainIsLeftUntilAnotherBoxIsValidated()
        Using frm As New frmColorSample("Sample_1")
            frm.Show()
            frm.txtRed.Focus()
            frm.txtRed.Text = "10"
            frm.txtGreen.Focus()
            frm.txtRed.Focus()
            Dim applied As New List(Of Integer)
            ' Focusing the slider leaves txtRed on each round. The expected trace is 40, then 40
            ' again because 50 is not applied, then 60.
            For Each typed In {"40", "50", "60"}
                frm.txtRed.Text = typed
                frm.trcRed.Focus()
                applied.Add(frm.trcRed.Value)
                frm.txtRed.Focus()
            Next
            Assert.Equal({40, 40, 60}, applied)
        End Using
    End Sub

    <Fact>
    Public Sub Box_SelectsAllOnFocusAndOnClick()
        Using frm As New frmColorSample("Sample_1")
            frm.Show()
            frm.txtRed.Text = "123"
            ' Mono's TextBox selects all on its first focus by itself, so the box is entered again.
            frm.txtRed.Focus()
            frm.trcRed.Focus()
            frm.txtRed.Select(0, 0)
            frm.txtRed.Focus()
            Assert.Equal(3, frm.txtRed.SelectionLength)
            ' A left mouse-down inside the box must keep the whole text selected: length 3 for
            ' "123".
            Raise(frm.txtRed, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 30, 2, 0))
            Assert.Equal(3, frm.txtRed.SelectionLength)
        End Using
    End Sub

    <Fact>
    Public Sub Drag_ByTheFormOrAnyLabelMovesTheWindowByTheDistance()
        Using frm As New frmColorSample("Sample_1")
            frm.Show()
            Dim grips As Control() = {frm, frm.lblRed, frm.lblGreen, frm.lblBlue, frm.lblHex, frm.Label1, frm.lblDec, frm.Label3, frm.lblColorChart}
            For Each c In grips
                frm.Location = New Point(100, 100)
                ' Pressing at (5,5) and moving to (25,15) with the left button held is a distance
                ' of (20,10), so the window moves from (100,100) to (120,110).
                Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 15, 0))
                Assert.Equal(New Point(120, 110), frm.Location)
                ' A move with no button held must not move the window.
                Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 50, 50, 0))
                Assert.Equal(New Point(120, 110), frm.Location)
            Next
            ' The text box and the slider are not grips: the same drag leaves the window at
            ' (120,110), where the last loop left it.
            For Each c As Control In {frm.txtRed, frm.trcRed}
                Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 15, 0))
            Next
            Assert.Equal(New Point(120, 110), frm.Location)
        End Using
    End Sub
End Class
