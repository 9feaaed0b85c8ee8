<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintTokusoku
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPayDay = New WakoDateTimePicker.WakoDateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCalcDay = New WakoDateTimePicker.WakoDateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPrintDay = New WakoDateTimePicker.WakoDateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkPreview = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.XlsReportCtrl1 = New VBReport.XlsReportCtrl.XlsReportCtrl()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.XlsReportCtrl1)
        Me.GroupBox1.Controls.Add(Me.txtPayDay)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCalcDay)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtPrintDay)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(389, 176)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "発行情報"
        '
        'txtPayDay
        '
        Me.txtPayDay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPayDay.Location = New System.Drawing.Point(97, 123)
        Me.txtPayDay.Name = "txtPayDay"
        Me.txtPayDay.Size = New System.Drawing.Size(133, 22)
        Me.txtPayDay.TabIndex = 5
        Me.txtPayDay.Value = New Date(2015, 11, 3, 17, 17, 47, 178)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "支払い日"
        '
        'txtCalcDay
        '
        Me.txtCalcDay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtCalcDay.Location = New System.Drawing.Point(97, 77)
        Me.txtCalcDay.Name = "txtCalcDay"
        Me.txtCalcDay.Size = New System.Drawing.Size(133, 22)
        Me.txtCalcDay.TabIndex = 3
        Me.txtCalcDay.Value = New Date(2015, 11, 3, 17, 17, 47, 178)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "計算日"
        '
        'txtPrintDay
        '
        Me.txtPrintDay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPrintDay.Location = New System.Drawing.Point(97, 32)
        Me.txtPrintDay.Name = "txtPrintDay"
        Me.txtPrintDay.Size = New System.Drawing.Size(133, 22)
        Me.txtPrintDay.TabIndex = 1
        Me.txtPrintDay.Value = New Date(2015, 11, 3, 17, 17, 47, 178)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "発行日"
        '
        'chkPreview
        '
        Me.chkPreview.AutoSize = True
        Me.chkPreview.Location = New System.Drawing.Point(412, 25)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(81, 19)
        Me.chkPreview.TabIndex = 3
        Me.chkPreview.Text = "プレビュー"
        Me.chkPreview.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(412, 47)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(103, 39)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(412, 120)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(103, 39)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "閉じる(&C)"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'XlsReportCtrl1
        '
        Me.XlsReportCtrl1.BackColor = System.Drawing.SystemColors.Window
        Me.XlsReportCtrl1.CtrlMode = VBReport.XlsReportCtrl.xlCtrlMode.ctrlView
        Me.XlsReportCtrl1.Location = New System.Drawing.Point(297, 94)
        Me.XlsReportCtrl1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.XlsReportCtrl1.Name = "XlsReportCtrl1"
        Me.XlsReportCtrl1.Size = New System.Drawing.Size(60, 32)
        Me.XlsReportCtrl1.TabIndex = 37
        Me.XlsReportCtrl1.TempPath = ""
        '
        'frmPrintTokusoku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 204)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.chkPreview)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintTokusoku"
        Me.Text = "督促状発行"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPayDay As WakoDateTimePicker.WakoDateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCalcDay As WakoDateTimePicker.WakoDateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDay As WakoDateTimePicker.WakoDateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkPreview As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents XlsReportCtrl1 As VBReport.XlsReportCtrl.XlsReportCtrl
End Class
