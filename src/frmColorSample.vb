''' <summary>
''' Mixes a color from three trackbars and shows it as a swatch plus decimal and hexadecimal RGB
''' text, with a text box for each channel. Scrolling a bar, or committing a valid number in a text
''' box, leads to msub_setColorChart, which redraws everything from the trackbar values and writes
''' them back into the text boxes. Each Validating handler rejects bad input and keeps focus in the
''' box; only then does Validated copy the number into its bar. Pressing and moving the left mouse
''' button over the form or its labels drags the whole form.
''' </summary>
Public Class frmColorSample

#Region "メンバー変数と定数"
    ''' <summary>
    ''' Used as the caption of every validation error box.
    ''' </summary>
    Const mcst_strProgramName As String = "カラーサンプル"

    ''' <summary>マウスのポイント</summary>
    Dim mousePoint As Point
    ''' <summary>赤色用フラグ</summary>
    Dim m_blnRed As Boolean = False
    ''' <summary>緑色用フラグ</summary>
    Dim m_blnGreen As Boolean = False
    ''' <summary>青色用フラグ</summary>
    Dim m_blnBlue As Boolean = False
#End Region

#Region "イベント"
    ''' <summary>
    '''   トラックバーをスクロール発生時(発生時点での値を渡す)
    ''' </summary>
    Private Sub trcRed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trcRed.Scroll, trcGreen.Scroll, trcBlue.Scroll
        ' One handler serves all three bars, and the chart is rebuilt from all three values, so
        ' which bar fired does not matter.
        Call msub_setColorChart()
    End Sub
    ''' <summary>
    '''   フォーム座標移動
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, lblRed.MouseMove, lblGreen.MouseMove, _
        lblBlue.MouseMove, lblHex.MouseMove, Label1.MouseMove, lblDec.MouseMove, _
        Label3.MouseMove, lblColorChart.MouseMove

        '左クリックされている場合
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            'マウスポイントの座標にフォームを移動
            Me.Left += e.X - mousePoint.X
            ' The label does not move relative to the form, so the cursor's offset from the press
            ' point is how far to move. For example, pressed at (10,5) and now at (14,3), the form
            ' moves 4 right and 2 up.
            Me.Top += e.Y - mousePoint.Y
        End If
    End Sub
    ''' <summary>
    '''   マウスポイントの座標記録
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblRed.MouseDown, lblGreen.MouseDown, _
        lblBlue.MouseDown, lblHex.MouseDown, Label1.MouseDown, lblDec.MouseDown, _
        Label3.MouseDown, lblColorChart.MouseDown

        'マウスポイントの座標を記録する
        mousePoint = New Point(e.X, e.Y)
    End Sub

#Region "赤色の値"
    ''' <summary>
    '''   フォーカス取得時に全選択する
    ''' </summary>
    Private Sub txtRed_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRed.GotFocus
        txtRed.SelectAll()
    End Sub
    ''' <summary>
    '''   マウスダウン時（クリックしたとき）に全選択する
    ''' </summary>
    Private Sub txtRed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRed.MouseDown
        ' Selecting on MouseDown as well as GotFocus covers a click in a box that already has
        ' focus, where GotFocus does not fire again.
        txtRed.SelectAll()
    End Sub
    ''' <summary>
    '''   フィールドの値が検証後に確定したとき
    ''' </summary>
    Private Sub txtRed_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRed.Validated
        ' The flags alternate. The first Validated of this box applies the value, sets its own
        ' flag and clears the other two. The next Validated of the same box only clears the flag
        ' and skips the update, unless another box's Validated came between them.
        If m_blnRed = False Then
            ' Validating has already checked that the text is numeric and rounds to 0–255. CInt
            ' and Math.Round both round half to even, so "254.5" gives 254 in both places.
            trcRed.Value = CInt(txtRed.Text)
            '最新の設定情報に応じて、カラーチャートの表示設定処理
            Call msub_setColorChart()
            ' The chart call has just rewritten txtRed.Text in normalized form, for example "007"
            ' becomes "7".
            m_blnRed = True : m_blnGreen = False : m_blnBlue = False
        Else
            ' This path leaves the bar and the chart untouched.
            m_blnRed = False
        End If
    End Sub
#End Region

#Region "緑色の値"
    ''' <summary>
    '''   フォーカス取得時に全選択する
    ''' </summary>
    Private Sub txtGreen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGreen.GotFocus
        txtGreen.SelectAll()
    End Sub
    ''' <summary>
    '''   マウスダウン時（クリックしたとき）に全選択する
    ''' </summary>
    Private Sub txtGreen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGreen.MouseDown
        txtGreen.SelectAll()
    End Sub
    ''' <summary>
    '''   フィールドの値が検証後に確定したとき
    ''' </summary>
    Private Sub txtGreen_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGreen.Validated
        If m_blnGreen = False Then
            ' Same flag scheme as the red box, keyed on m_blnGreen. Validating has guaranteed a
            ' value that rounds to 0–255.
            trcGreen.Value = CInt(txtGreen.Text)
            '最新の設定情報に応じて、カラーチャートの表示設定処理
            Call msub_setColorChart()
            ' The green flag is set and the red and blue flags are cleared, as in the red handler.
            m_blnGreen = True : m_blnRed = False : m_blnBlue = False
        Else
            m_blnGreen = False
        End If
    End Sub
#End Region

#Region "青色の値"
    ''' <summary>
    '''   フォーカス取得時に全選択する
    ''' </summary>
    Private Sub txtBlue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBlue.GotFocus
        txtBlue.SelectAll()
    End Sub
    ''' <summary>
    '''   マウスダウン時（クリックしたとき）に全選択する
    ''' </summary>
    Private Sub txtBlue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBlue.MouseDown
        txtBlue.SelectAll()
    End Sub
    ''' <summary>
    '''   フィールドの値が検証後に確定したとき
    ''' </summary>
    Private Sub txtBlue_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBlue.Validated
        If m_blnBlue = False Then
            ' Same flag scheme as the red box, keyed on m_blnBlue.
            trcBlue.Value = CInt(txtBlue.Text)
            '最新の設定情報に応じて、カラーチャートの表示設定処理
            Call msub_setColorChart()
            m_blnBlue = True : m_blnRed = False : m_blnGreen = False
        Else
            m_blnBlue = False
        End If
    End Sub
#End Region

#End Region

#Region "プロシージャ定義"
    ''' <summary>
    '''   最新の設定情報に応じて、カラーチャートの表示設定処理
    ''' </summary>
    Private Sub msub_setColorChart()

        'RGBの縦軸の数値をカラーコートに当てはめる
        '第一引数～第三引数はRGB値をそのまま指定する
        lblColorChart.BackColor = Color.FromArgb(trcRed.Value, trcGreen.Value, trcBlue.Value)
        'RegBの縦軸をラベル形式で表示
        lblDec.Text = "(" & trcRed.Value & "," & trcGreen.Value & "," & trcBlue.Value & ")"
        ' Hex gives uppercase digits with no padding, so (10,0,255) shows as "(A,0,FF)". Each text
        ' box then shows its channel's shade as background, with text colored from the inverted
        ' channel.
        lblHex.Text = "(" & Hex(trcRed.Value) & "," & Hex(trcGreen.Value) & "," & Hex(trcBlue.Value) & ")"
        '----- 
        '赤色用　Rの割合によって、背景色と文字色を更新 
        '----- 
        txtRed.Text = CStr(trcRed.Value)
        '第一引数にRの割合(0～255)を当てはめる。第二、第三引数は0を指定
        txtRed.BackColor = Color.FromArgb(trcRed.Value, 0, 0)
        '背景の真逆の色を文字色にする。第一引数だけ設定する。
        '第二、第三引数は白を指定
        txtRed.ForeColor = Color.FromArgb(255 - trcRed.Value, 255, 255)
        '----- 
        '緑色用　Gの割合によって、背景色と文字色を更新 
        '----- 
        txtGreen.Text = CStr(trcGreen.Value)
        '第二引数にGの割合(0～255)を当てはめる。第一、第三引数は0を指定
        txtGreen.BackColor = Color.FromArgb(0, trcGreen.Value, 0)
        '背景の真逆の色を文字色にする。第二引数だけ設定する。
        '第一、第三引数は白を指定
        txtGreen.ForeColor = Color.FromArgb(255, 255 - trcGreen.Value, 255)
        '----- 
        '青色用　Bの割合によって、背景色と文字色を更新 
        '----- 
        txtBlue.Text = CStr(trcBlue.Value)
        '第三引数にBの割合(0～255)を当てはめる。第一、第二引数は0を指定
        txtBlue.BackColor = Color.FromArgb(0, 0, trcBlue.Value)
        '背景の真逆の色を文字色にする。第三引数だけ設定する。
        '第一、第二引数は白を指定
        txtBlue.ForeColor = Color.FromArgb(255, 255, 255 - trcBlue.Value)
    End Sub

#Region "検証後の入力チェック処理"
#Region "赤色"
    ''' <summary>
    '''   入力内容検証処理（入力が正しくない場合は、フォーカス移動をキャンセル）
    ''' </summary>
    Private Sub txtRed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRed.Validating
        ' The checks run in this order so CDbl sees only nonblank numeric text. The range test
        ' applies to the rounded value, so 255.4 passes as 255 and 255.6 is refused.
        Dim strMsg As String
        ' One message is shown for all three failures. Setting e.Cancel keeps focus in the box, so
        ' Validated does not run and the bar keeps its old value.
        strMsg = "0～255 の間で数値を入力してください"

        'Null入力チェック
        If (txtRed.Text.Trim.Length = 0) Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            ' A blank box is refused here rather than reaching IsNumeric and CDbl.
            e.Cancel = True
        '数値入力チェック
        ElseIf IsNumeric(txtRed.Text.Trim) = False Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            ' Non-numeric text such as "abc" stops here, before CDbl could throw on it.
            e.Cancel = True
        '整数入力チェック
        ElseIf Math.Round(CDbl(txtRed.Text)) > 255 OrElse Math.Round(CDbl(txtRed.Text)) < 0 Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            ' An out-of-range value, for example -1 or 300, is refused. The box keeps the text
            ' until the user corrects it.
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "緑色用"
    ''' <summary>
    '''   入力内容検証処理（入力が正しくない場合は、フォーカス移動をキャンセル）
    ''' </summary>
    Private Sub txtGreen_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGreen.Validating
        ' Mirrors the red check: blank, then non-numeric, then out of range after rounding, so
        ' CDbl only sees numeric text.
        Dim strMsg As String
        ' Same message as the red and blue checks, shown under the program-name caption.
        strMsg = "0～255 の間で数値を入力してください"

        'Null入力チェック
        If (txtGreen.Text.Trim.Length = 0) Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            e.Cancel = True
        '数値入力チェック
        ElseIf IsNumeric(txtGreen.Text.Trim) = False Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            e.Cancel = True
        '整数入力チェック
        ElseIf Math.Round(CDbl(txtGreen.Text)) > 255 OrElse Math.Round(CDbl(txtGreen.Text)) < 0 Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "青色用"
    ''' <summary>
    '''   入力内容検証処理（入力が正しくない場合は、フォーカス移動をキャンセル）
    ''' </summary>
    Private Sub txtBlue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBlue.Validating
        ' Mirrors the red check for the blue box, in the same order and with the same rounded
        ' range test.
        Dim strMsg As String
        ' Same message as the other two channels.
        strMsg = "0～255 の間で数値を入力してください"

        'Null入力チェック
        If (txtBlue.Text.Trim.Length = 0) Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            e.Cancel = True
        '数値入力チェック
        ElseIf IsNumeric(txtBlue.Text.Trim) = False Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            e.Cancel = True
        '整数入力チェック
        ElseIf Math.Round(CDbl(txtBlue.Text)) > 255 OrElse Math.Round(CDbl(txtBlue.Text)) < 0 Then
            MsgBox(strMsg, vbCritical, mcst_strProgramName)
            e.Cancel = True
        End If
    End Sub
#End Region

#End Region

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' InitializeComponent creates the trackbars, labels and text boxes, and must run before any
    ''' handler touches them.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    '''   フォームタイトル
    ''' </summary>
    ''' <param name="strTitle">フォームタイトル</param>
    Public Sub New(ByVal strTitle As String)
        '  この呼び出しは、Windows フォーム デザイナで必要です。 
        InitializeComponent()
        ' Set after InitializeComponent so the form exists first and this title is the last value
        ' written to Text.
        Me.Text = strTitle
    End Sub
#End Region

End Class
