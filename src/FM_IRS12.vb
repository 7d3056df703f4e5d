Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon

''' <summary>
''' 送信完了: the completion dialog FM_IRM05 shows with ShowDialog after a successful send, before it
''' moves the sent headers to 送信状態 3. OK closes it.
''' </summary>
Friend Class FM_IRS12
	Inherits PCBank.FBWCommon.BaseForm

	''' <summary>
	''' ocsc_OK is also the form's AcceptButton, so pressing Enter runs the same Click handler and
	''' closes the dialog.
	''' </summary>
	Public WithEvents ocsc_OK As System.Windows.Forms.Button
	Public WithEvents olbl_Title As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Msg As PCBank.FBWCommon.Controls.ftrLabel

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub InitializeComponent()
		Me.ocsc_OK = New System.Windows.Forms.Button
		Me.olbl_Title = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Msg = New PCBank.FBWCommon.Controls.ftrLabel
		Me.SuspendLayout()
		'
		'olbl_Title
		'
		Me.olbl_Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.olbl_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Title.ForeColor = System.Drawing.Color.White
		Me.olbl_Title.Location = New System.Drawing.Point(24, 16)
		Me.olbl_Title.Name = "olbl_Title"
		Me.olbl_Title.Size = New System.Drawing.Size(109, 25)
		Me.olbl_Title.TabIndex = 1
		Me.olbl_Title.Text = "送信完了"
		Me.olbl_Title.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_Msg
		'
		Me.olbl_Msg.AutoSize = True
		Me.olbl_Msg.BackColor = System.Drawing.Color.Transparent
		Me.olbl_Msg.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Msg.Location = New System.Drawing.Point(46, 64)
		Me.olbl_Msg.Name = "olbl_Msg"
		Me.olbl_Msg.TabIndex = 2
		Me.olbl_Msg.Text = "振込データの送信が完了しました。"
		'
		'ocsc_OK
		'
		Me.ocsc_OK.Location = New System.Drawing.Point(286, 96)
		Me.ocsc_OK.Name = "ocsc_OK"
		Me.ocsc_OK.Size = New System.Drawing.Size(64, 25)
		Me.ocsc_OK.TabIndex = 0
		Me.ocsc_OK.Text = "OK"
		Me.ocsc_OK.UseVisualStyleBackColor = True
		'
		'FM_IRS12
		'
		Me.AcceptButton = Me.ocsc_OK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(366, 133)
		Me.ControlBox = False
		Me.Controls.Add(Me.ocsc_OK)
		Me.Controls.Add(Me.olbl_Msg)
		Me.Controls.Add(Me.olbl_Title)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FM_IRS12"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "振込データ送信"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub

	''' <summary>
	''' StartPosition is Manual, so where the dialog appears is left to pfss_Centering here rather
	''' than to the form settings.
	''' </summary>
	Private Sub FM_IRS12_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(vgs_UserID, "開始")

		'共通関数(画面を常に中央に表示する)
		pfss_Centering(Me)

		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_OK.Click
		TraceLog.InfoLog(vgs_UserID, "開始")

		' Closing the form ends the caller's ShowDialog call.
		Me.Close()

		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
End Class
