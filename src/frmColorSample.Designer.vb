<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColorSample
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColorSample))
        Me.txtBlue = New System.Windows.Forms.TextBox
        Me.txtGreen = New System.Windows.Forms.TextBox
        Me.txtRed = New System.Windows.Forms.TextBox
        Me.lblColorChart = New System.Windows.Forms.Label
        Me.lblBlue = New System.Windows.Forms.Label
        Me.lblGreen = New System.Windows.Forms.Label
        Me.lblRed = New System.Windows.Forms.Label
        Me.trcBlue = New System.Windows.Forms.TrackBar
        Me.trcGreen = New System.Windows.Forms.TrackBar
        Me.trcRed = New System.Windows.Forms.TrackBar
        Me.lblHex = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDec = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.trcBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trcGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trcRed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtBlue
        '
        Me.txtBlue.BackColor = System.Drawing.Color.Black
        Me.txtBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBlue.ForeColor = System.Drawing.Color.White
        Me.txtBlue.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBlue.Location = New System.Drawing.Point(26, 56)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(37, 20)
        Me.txtBlue.TabIndex = 23
        Me.txtBlue.Text = "0"
        Me.txtBlue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGreen
        '
        Me.txtGreen.BackColor = System.Drawing.Color.Black
        Me.txtGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGreen.ForeColor = System.Drawing.Color.White
        Me.txtGreen.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGreen.Location = New System.Drawing.Point(26, 30)
        Me.txtGreen.Name = "txtGreen"
        Me.txtGreen.Size = New System.Drawing.Size(37, 20)
        Me.txtGreen.TabIndex = 22
        Me.txtGreen.Text = "0"
        Me.txtGreen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRed
        '
        Me.txtRed.BackColor = System.Drawing.Color.Black
        Me.txtRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRed.ForeColor = System.Drawing.Color.White
        Me.txtRed.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRed.Location = New System.Drawing.Point(26, 4)
        Me.txtRed.Name = "txtRed"
        Me.txtRed.Size = New System.Drawing.Size(37, 20)
        Me.txtRed.TabIndex = 21
        Me.txtRed.Text = "0"
        Me.txtRed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblColorChart
        '
        Me.lblColorChart.BackColor = System.Drawing.Color.Black
        Me.lblColorChart.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblColorChart.Location = New System.Drawing.Point(0, 121)
        Me.lblColorChart.Name = "lblColorChart"
        Me.lblColorChart.Size = New System.Drawing.Size(223, 93)
        Me.lblColorChart.TabIndex = 20
        '
        'lblBlue
        '
        Me.lblBlue.AutoSize = True
        Me.lblBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBlue.Location = New System.Drawing.Point(6, 58)
        Me.lblBlue.Name = "lblBlue"
        Me.lblBlue.Size = New System.Drawing.Size(17, 16)
        Me.lblBlue.TabIndex = 19
        Me.lblBlue.Text = "B"
        '
        'lblGreen
        '
        Me.lblGreen.AutoSize = True
        Me.lblGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGreen.Location = New System.Drawing.Point(6, 32)
        Me.lblGreen.Name = "lblGreen"
        Me.lblGreen.Size = New System.Drawing.Size(17, 16)
        Me.lblGreen.TabIndex = 18
        Me.lblGreen.Text = "G"
        '
        'lblRed
        '
        Me.lblRed.AutoSize = True
        Me.lblRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRed.Location = New System.Drawing.Point(6, 6)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(17, 16)
        Me.lblRed.TabIndex = 17
        Me.lblRed.Text = "R"
        '
        'trcBlue
        '
        Me.trcBlue.Location = New System.Drawing.Point(59, 56)
        Me.trcBlue.Maximum = 255
        Me.trcBlue.Name = "trcBlue"
        Me.trcBlue.Size = New System.Drawing.Size(164, 45)
        Me.trcBlue.TabIndex = 16
        '
        'trcGreen
        '
        Me.trcGreen.Location = New System.Drawing.Point(59, 30)
        Me.trcGreen.Maximum = 255
        Me.trcGreen.Name = "trcGreen"
        Me.trcGreen.Size = New System.Drawing.Size(164, 45)
        Me.trcGreen.TabIndex = 15
        '
        'trcRed
        '
        Me.trcRed.Location = New System.Drawing.Point(59, 4)
        Me.trcRed.Maximum = 255
        Me.trcRed.Name = "trcRed"
        Me.trcRed.Size = New System.Drawing.Size(164, 45)
        Me.trcRed.TabIndex = 14
        '
        'lblHex
        '
        Me.lblHex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHex.Location = New System.Drawing.Point(47, 103)
        Me.lblHex.Name = "lblHex"
        Me.lblHex.Size = New System.Drawing.Size(176, 18)
        Me.lblHex.TabIndex = 24
        Me.lblHex.Text = "(0,0,0)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "10進"
        '
        'lblDec
        '
        Me.lblDec.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDec.Location = New System.Drawing.Point(47, 88)
        Me.lblDec.Name = "lblDec"
        Me.lblDec.Size = New System.Drawing.Size(176, 15)
        Me.lblDec.TabIndex = 26
        Me.lblDec.Text = "(0,0,0)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "16進"
        '
        'frmColorSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(223, 214)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblDec)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblHex)
        Me.Controls.Add(Me.txtBlue)
        Me.Controls.Add(Me.txtGreen)
        Me.Controls.Add(Me.txtRed)
        Me.Controls.Add(Me.lblColorChart)
        Me.Controls.Add(Me.lblBlue)
        Me.Controls.Add(Me.lblGreen)
        Me.Controls.Add(Me.lblRed)
        Me.Controls.Add(Me.trcBlue)
        Me.Controls.Add(Me.trcGreen)
        Me.Controls.Add(Me.trcRed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmColorSample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        CType(Me.trcBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trcGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trcRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBlue As System.Windows.Forms.TextBox
    Friend WithEvents txtGreen As System.Windows.Forms.TextBox
    Friend WithEvents txtRed As System.Windows.Forms.TextBox
    Friend WithEvents lblColorChart As System.Windows.Forms.Label
    Friend WithEvents lblBlue As System.Windows.Forms.Label
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents trcBlue As System.Windows.Forms.TrackBar
    Friend WithEvents trcGreen As System.Windows.Forms.TrackBar
    Friend WithEvents trcRed As System.Windows.Forms.TrackBar
    Friend WithEvents lblHex As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDec As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
