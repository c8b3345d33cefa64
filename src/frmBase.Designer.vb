Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBase
	Inherits System.Windows.Forms.Form
	
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBase))
		Me.cmdColorChart = New System.Windows.Forms.Button
		Me.cmdQuit = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'cmdColorChart
		'
		Me.cmdColorChart.Location = New System.Drawing.Point(12, 12)
		Me.cmdColorChart.Name = "cmdColorChart"
		Me.cmdColorChart.Size = New System.Drawing.Size(158, 34)
		Me.cmdColorChart.TabIndex = 0
		Me.cmdColorChart.Text = "カラーチャート追加"
		Me.cmdColorChart.UseVisualStyleBackColor = True
		'
		'cmdQuit
		'
		Me.cmdQuit.Location = New System.Drawing.Point(12, 52)
		Me.cmdQuit.Name = "cmdQuit"
		Me.cmdQuit.Size = New System.Drawing.Size(158, 34)
		Me.cmdQuit.TabIndex = 1
		Me.cmdQuit.Text = "終了"
		Me.cmdQuit.UseVisualStyleBackColor = True
		'
		'frmBase
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(182, 98)
		Me.Controls.Add(Me.cmdQuit)
		Me.Controls.Add(Me.cmdColorChart)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmBase"
		Me.Text = "カラーチャート"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents cmdColorChart As System.Windows.Forms.Button
	Friend WithEvents cmdQuit As System.Windows.Forms.Button

End Class
