' Opens a new frmColorSample window on each chart click, titling it from a counter kept across
' clicks, and closes this form on quit.
Option Strict On
Option Explicit On 
Public Class frmBase

	'-----------------
	' メンバー変数
	'-----------------
	Private m_intCount As Integer = 1

	'-----------------
	' カラーチャート追加
	'-----------------
	Private Sub cmdColorChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColorChart.Click
		Dim sTitle As String
		Dim frm As frmColorSample
		
		' The first click gives Sample_1 and the next gives Sample_2, because the counter starts
		' at 1 and rises after each Show.
		sTitle = "Sample_" & m_intCount

		frm = New frmColorSample(sTitle)
		frm.Show()

		m_intCount += 1
	End Sub

	'-----------------
	' 終了クリック
	'-----------------
	Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
		Me.Close()
	End Sub
End Class
