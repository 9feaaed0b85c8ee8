<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtKozaNameCell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtKozaName = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtKozaNumberCell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtKozaNumber = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtBankCell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBank = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTelCell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTel = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtNameCell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtName = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAddress2Cell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAddress1Cell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAddress1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtZipCell = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtZip = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtCellPrintDay = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCellRangai = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCellPName = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCellPAdd = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtCellPZip = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCellDay = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtCellNow = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtCellSeikyu1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtCellSeikyu2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtCellSeikyu3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtCellSeikyu4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtCellSeikyu5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtCellSeikyu6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtCellSeikyu7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtGaiNyu1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtKingaku7 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtKingaku6 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtKingaku5 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtKingaku4 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtKingaku3 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtKingaku2 = New WakoTextBoxEx.WakoTextBoxEx
        Me.txtKingaku1 = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtCellGT = New WakoTextBoxEx.WakoTextBoxEx
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtKozaNameCell)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtKozaName)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtKozaNumberCell)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtKozaNumber)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtBankCell)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtBank)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtTelCell)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtTel)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtNameCell)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtAddress2Cell)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtAddress2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtAddress1Cell)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtAddress1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtZipCell)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtZip)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(575, 257)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ユーザー情報"
        '
        'txtKozaNameCell
        '
        Me.txtKozaNameCell.BackColor = System.Drawing.Color.White
        Me.txtKozaNameCell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKozaNameCell.Location = New System.Drawing.Point(507, 224)
        Me.txtKozaNameCell.Name = "txtKozaNameCell"
        Me.txtKozaNameCell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKozaNameCell.OutBackColor = System.Drawing.Color.White
        Me.txtKozaNameCell.Size = New System.Drawing.Size(56, 22)
        Me.txtKozaNameCell.TabIndex = 31
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(470, 227)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 15)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "セル"
        '
        'txtKozaName
        '
        Me.txtKozaName.BackColor = System.Drawing.Color.White
        Me.txtKozaName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKozaName.Location = New System.Drawing.Point(90, 224)
        Me.txtKozaName.Name = "txtKozaName"
        Me.txtKozaName.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKozaName.OutBackColor = System.Drawing.Color.White
        Me.txtKozaName.Size = New System.Drawing.Size(339, 22)
        Me.txtKozaName.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 227)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 15)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "名義人"
        '
        'txtKozaNumberCell
        '
        Me.txtKozaNumberCell.BackColor = System.Drawing.Color.White
        Me.txtKozaNumberCell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKozaNumberCell.Location = New System.Drawing.Point(507, 196)
        Me.txtKozaNumberCell.Name = "txtKozaNumberCell"
        Me.txtKozaNumberCell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKozaNumberCell.OutBackColor = System.Drawing.Color.White
        Me.txtKozaNumberCell.Size = New System.Drawing.Size(56, 22)
        Me.txtKozaNumberCell.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(470, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "セル"
        '
        'txtKozaNumber
        '
        Me.txtKozaNumber.BackColor = System.Drawing.Color.White
        Me.txtKozaNumber.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKozaNumber.Location = New System.Drawing.Point(90, 196)
        Me.txtKozaNumber.Name = "txtKozaNumber"
        Me.txtKozaNumber.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKozaNumber.OutBackColor = System.Drawing.Color.White
        Me.txtKozaNumber.Size = New System.Drawing.Size(339, 22)
        Me.txtKozaNumber.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 199)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 15)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "口座番号"
        '
        'txtBankCell
        '
        Me.txtBankCell.BackColor = System.Drawing.Color.White
        Me.txtBankCell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBankCell.Location = New System.Drawing.Point(507, 168)
        Me.txtBankCell.Name = "txtBankCell"
        Me.txtBankCell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBankCell.OutBackColor = System.Drawing.Color.White
        Me.txtBankCell.Size = New System.Drawing.Size(56, 22)
        Me.txtBankCell.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(470, 171)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "セル"
        '
        'txtBank
        '
        Me.txtBank.BackColor = System.Drawing.Color.White
        Me.txtBank.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBank.Location = New System.Drawing.Point(90, 168)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtBank.OutBackColor = System.Drawing.Color.White
        Me.txtBank.Size = New System.Drawing.Size(339, 22)
        Me.txtBank.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 15)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "銀行名"
        '
        'txtTelCell
        '
        Me.txtTelCell.BackColor = System.Drawing.Color.White
        Me.txtTelCell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTelCell.Location = New System.Drawing.Point(507, 140)
        Me.txtTelCell.Name = "txtTelCell"
        Me.txtTelCell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTelCell.OutBackColor = System.Drawing.Color.White
        Me.txtTelCell.Size = New System.Drawing.Size(56, 22)
        Me.txtTelCell.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(470, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "セル"
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtTel.Location = New System.Drawing.Point(90, 140)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTel.OutBackColor = System.Drawing.Color.White
        Me.txtTel.Size = New System.Drawing.Size(339, 22)
        Me.txtTel.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 15)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "電話番号"
        '
        'txtNameCell
        '
        Me.txtNameCell.BackColor = System.Drawing.Color.White
        Me.txtNameCell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNameCell.Location = New System.Drawing.Point(507, 112)
        Me.txtNameCell.Name = "txtNameCell"
        Me.txtNameCell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNameCell.OutBackColor = System.Drawing.Color.White
        Me.txtNameCell.Size = New System.Drawing.Size(56, 22)
        Me.txtNameCell.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(470, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 15)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "セル"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName.Location = New System.Drawing.Point(90, 112)
        Me.txtName.Name = "txtName"
        Me.txtName.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName.OutBackColor = System.Drawing.Color.White
        Me.txtName.Size = New System.Drawing.Size(339, 22)
        Me.txtName.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "名称"
        '
        'txtAddress2Cell
        '
        Me.txtAddress2Cell.BackColor = System.Drawing.Color.White
        Me.txtAddress2Cell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddress2Cell.Location = New System.Drawing.Point(507, 84)
        Me.txtAddress2Cell.Name = "txtAddress2Cell"
        Me.txtAddress2Cell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress2Cell.OutBackColor = System.Drawing.Color.White
        Me.txtAddress2Cell.Size = New System.Drawing.Size(56, 22)
        Me.txtAddress2Cell.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(470, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "セル"
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.White
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress2.Location = New System.Drawing.Point(90, 84)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress2.OutBackColor = System.Drawing.Color.White
        Me.txtAddress2.Size = New System.Drawing.Size(339, 22)
        Me.txtAddress2.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "住所2"
        '
        'txtAddress1Cell
        '
        Me.txtAddress1Cell.BackColor = System.Drawing.Color.White
        Me.txtAddress1Cell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddress1Cell.Location = New System.Drawing.Point(507, 56)
        Me.txtAddress1Cell.Name = "txtAddress1Cell"
        Me.txtAddress1Cell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress1Cell.OutBackColor = System.Drawing.Color.White
        Me.txtAddress1Cell.Size = New System.Drawing.Size(56, 22)
        Me.txtAddress1Cell.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(470, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "セル"
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.White
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress1.Location = New System.Drawing.Point(90, 56)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress1.OutBackColor = System.Drawing.Color.White
        Me.txtAddress1.Size = New System.Drawing.Size(339, 22)
        Me.txtAddress1.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "住所1"
        '
        'txtZipCell
        '
        Me.txtZipCell.BackColor = System.Drawing.Color.White
        Me.txtZipCell.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZipCell.Location = New System.Drawing.Point(507, 28)
        Me.txtZipCell.Name = "txtZipCell"
        Me.txtZipCell.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtZipCell.OutBackColor = System.Drawing.Color.White
        Me.txtZipCell.Size = New System.Drawing.Size(56, 22)
        Me.txtZipCell.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(470, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "セル"
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.Color.White
        Me.txtZip.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZip.Location = New System.Drawing.Point(90, 28)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtZip.OutBackColor = System.Drawing.Color.White
        Me.txtZip.Size = New System.Drawing.Size(339, 22)
        Me.txtZip.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "郵便番号"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCellGT)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.txtKingaku7)
        Me.GroupBox2.Controls.Add(Me.txtKingaku6)
        Me.GroupBox2.Controls.Add(Me.txtKingaku5)
        Me.GroupBox2.Controls.Add(Me.txtKingaku4)
        Me.GroupBox2.Controls.Add(Me.txtKingaku3)
        Me.GroupBox2.Controls.Add(Me.txtKingaku2)
        Me.GroupBox2.Controls.Add(Me.txtKingaku1)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu7)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu6)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu5)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu4)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu3)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu2)
        Me.GroupBox2.Controls.Add(Me.txtGaiNyu1)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu7)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu6)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu5)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu4)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu3)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu2)
        Me.GroupBox2.Controls.Add(Me.txtCellSeikyu1)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtCellPrintDay)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtCellRangai)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtCellPName)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtCellPAdd)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtCellPZip)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txtCellDay)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtCellNow)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 279)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(583, 239)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "督促状　印字セル"
        '
        'txtCellPrintDay
        '
        Me.txtCellPrintDay.BackColor = System.Drawing.Color.White
        Me.txtCellPrintDay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellPrintDay.Location = New System.Drawing.Point(304, 61)
        Me.txtCellPrintDay.Name = "txtCellPrintDay"
        Me.txtCellPrintDay.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellPrintDay.OutBackColor = System.Drawing.Color.White
        Me.txtCellPrintDay.Size = New System.Drawing.Size(56, 22)
        Me.txtCellPrintDay.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(206, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(92, 15)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "発行日"
        '
        'txtCellRangai
        '
        Me.txtCellRangai.BackColor = System.Drawing.Color.White
        Me.txtCellRangai.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellRangai.Location = New System.Drawing.Point(113, 61)
        Me.txtCellRangai.Name = "txtCellRangai"
        Me.txtCellRangai.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellRangai.OutBackColor = System.Drawing.Color.White
        Me.txtCellRangai.Size = New System.Drawing.Size(56, 22)
        Me.txtCellRangai.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(15, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(92, 15)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "患者　欄外"
        '
        'txtCellPName
        '
        Me.txtCellPName.BackColor = System.Drawing.Color.White
        Me.txtCellPName.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellPName.Location = New System.Drawing.Point(488, 33)
        Me.txtCellPName.Name = "txtCellPName"
        Me.txtCellPName.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellPName.OutBackColor = System.Drawing.Color.White
        Me.txtCellPName.Size = New System.Drawing.Size(56, 22)
        Me.txtCellPName.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(390, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 15)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "患者　氏名"
        '
        'txtCellPAdd
        '
        Me.txtCellPAdd.BackColor = System.Drawing.Color.White
        Me.txtCellPAdd.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellPAdd.Location = New System.Drawing.Point(304, 33)
        Me.txtCellPAdd.Name = "txtCellPAdd"
        Me.txtCellPAdd.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellPAdd.OutBackColor = System.Drawing.Color.White
        Me.txtCellPAdd.Size = New System.Drawing.Size(56, 22)
        Me.txtCellPAdd.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(206, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 15)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "患者　住所"
        '
        'txtCellPZip
        '
        Me.txtCellPZip.BackColor = System.Drawing.Color.White
        Me.txtCellPZip.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellPZip.Location = New System.Drawing.Point(113, 30)
        Me.txtCellPZip.Name = "txtCellPZip"
        Me.txtCellPZip.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellPZip.OutBackColor = System.Drawing.Color.White
        Me.txtCellPZip.Size = New System.Drawing.Size(56, 22)
        Me.txtCellPZip.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(15, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 15)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "患者　〒"
        '
        'txtCellDay
        '
        Me.txtCellDay.BackColor = System.Drawing.Color.White
        Me.txtCellDay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellDay.Location = New System.Drawing.Point(304, 91)
        Me.txtCellDay.Name = "txtCellDay"
        Me.txtCellDay.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellDay.OutBackColor = System.Drawing.Color.White
        Me.txtCellDay.Size = New System.Drawing.Size(56, 22)
        Me.txtCellDay.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(206, 94)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 15)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "督促状　期日"
        '
        'txtCellNow
        '
        Me.txtCellNow.BackColor = System.Drawing.Color.White
        Me.txtCellNow.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellNow.Location = New System.Drawing.Point(113, 91)
        Me.txtCellNow.Name = "txtCellNow"
        Me.txtCellNow.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellNow.OutBackColor = System.Drawing.Color.White
        Me.txtCellNow.Size = New System.Drawing.Size(56, 22)
        Me.txtCellNow.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 15)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "督促状　現在"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(599, 24)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(94, 40)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(599, 107)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(94, 40)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'txtCellSeikyu1
        '
        Me.txtCellSeikyu1.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu1.Location = New System.Drawing.Point(98, 128)
        Me.txtCellSeikyu1.Name = "txtCellSeikyu1"
        Me.txtCellSeikyu1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu1.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu1.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu1.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 15)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "未収　期間"
        '
        'txtCellSeikyu2
        '
        Me.txtCellSeikyu2.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu2.Location = New System.Drawing.Point(163, 128)
        Me.txtCellSeikyu2.Name = "txtCellSeikyu2"
        Me.txtCellSeikyu2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu2.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu2.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu2.TabIndex = 16
        '
        'txtCellSeikyu3
        '
        Me.txtCellSeikyu3.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu3.Location = New System.Drawing.Point(234, 128)
        Me.txtCellSeikyu3.Name = "txtCellSeikyu3"
        Me.txtCellSeikyu3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu3.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu3.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu3.TabIndex = 17
        '
        'txtCellSeikyu4
        '
        Me.txtCellSeikyu4.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu4.Location = New System.Drawing.Point(305, 128)
        Me.txtCellSeikyu4.Name = "txtCellSeikyu4"
        Me.txtCellSeikyu4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu4.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu4.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu4.TabIndex = 18
        '
        'txtCellSeikyu5
        '
        Me.txtCellSeikyu5.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu5.Location = New System.Drawing.Point(377, 128)
        Me.txtCellSeikyu5.Name = "txtCellSeikyu5"
        Me.txtCellSeikyu5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu5.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu5.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu5.TabIndex = 19
        '
        'txtCellSeikyu6
        '
        Me.txtCellSeikyu6.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu6.Location = New System.Drawing.Point(448, 128)
        Me.txtCellSeikyu6.Name = "txtCellSeikyu6"
        Me.txtCellSeikyu6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu6.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu6.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu6.TabIndex = 20
        '
        'txtCellSeikyu7
        '
        Me.txtCellSeikyu7.BackColor = System.Drawing.Color.White
        Me.txtCellSeikyu7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellSeikyu7.Location = New System.Drawing.Point(519, 128)
        Me.txtCellSeikyu7.Name = "txtCellSeikyu7"
        Me.txtCellSeikyu7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellSeikyu7.OutBackColor = System.Drawing.Color.White
        Me.txtCellSeikyu7.Size = New System.Drawing.Size(56, 22)
        Me.txtCellSeikyu7.TabIndex = 21
        '
        'txtGaiNyu7
        '
        Me.txtGaiNyu7.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu7.Location = New System.Drawing.Point(519, 156)
        Me.txtGaiNyu7.Name = "txtGaiNyu7"
        Me.txtGaiNyu7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu7.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu7.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu7.TabIndex = 29
        '
        'txtGaiNyu6
        '
        Me.txtGaiNyu6.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu6.Location = New System.Drawing.Point(448, 156)
        Me.txtGaiNyu6.Name = "txtGaiNyu6"
        Me.txtGaiNyu6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu6.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu6.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu6.TabIndex = 28
        '
        'txtGaiNyu5
        '
        Me.txtGaiNyu5.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu5.Location = New System.Drawing.Point(377, 156)
        Me.txtGaiNyu5.Name = "txtGaiNyu5"
        Me.txtGaiNyu5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu5.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu5.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu5.TabIndex = 27
        '
        'txtGaiNyu4
        '
        Me.txtGaiNyu4.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu4.Location = New System.Drawing.Point(305, 156)
        Me.txtGaiNyu4.Name = "txtGaiNyu4"
        Me.txtGaiNyu4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu4.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu4.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu4.TabIndex = 26
        '
        'txtGaiNyu3
        '
        Me.txtGaiNyu3.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu3.Location = New System.Drawing.Point(234, 156)
        Me.txtGaiNyu3.Name = "txtGaiNyu3"
        Me.txtGaiNyu3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu3.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu3.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu3.TabIndex = 25
        '
        'txtGaiNyu2
        '
        Me.txtGaiNyu2.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu2.Location = New System.Drawing.Point(163, 156)
        Me.txtGaiNyu2.Name = "txtGaiNyu2"
        Me.txtGaiNyu2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu2.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu2.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu2.TabIndex = 24
        '
        'txtGaiNyu1
        '
        Me.txtGaiNyu1.BackColor = System.Drawing.Color.White
        Me.txtGaiNyu1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGaiNyu1.Location = New System.Drawing.Point(98, 156)
        Me.txtGaiNyu1.Name = "txtGaiNyu1"
        Me.txtGaiNyu1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtGaiNyu1.OutBackColor = System.Drawing.Color.White
        Me.txtGaiNyu1.Size = New System.Drawing.Size(56, 22)
        Me.txtGaiNyu1.TabIndex = 23
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(15, 159)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 15)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "未収　外入"
        '
        'txtKingaku7
        '
        Me.txtKingaku7.BackColor = System.Drawing.Color.White
        Me.txtKingaku7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku7.Location = New System.Drawing.Point(519, 184)
        Me.txtKingaku7.Name = "txtKingaku7"
        Me.txtKingaku7.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku7.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku7.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku7.TabIndex = 37
        '
        'txtKingaku6
        '
        Me.txtKingaku6.BackColor = System.Drawing.Color.White
        Me.txtKingaku6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku6.Location = New System.Drawing.Point(448, 184)
        Me.txtKingaku6.Name = "txtKingaku6"
        Me.txtKingaku6.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku6.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku6.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku6.TabIndex = 36
        '
        'txtKingaku5
        '
        Me.txtKingaku5.BackColor = System.Drawing.Color.White
        Me.txtKingaku5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku5.Location = New System.Drawing.Point(377, 184)
        Me.txtKingaku5.Name = "txtKingaku5"
        Me.txtKingaku5.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku5.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku5.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku5.TabIndex = 35
        '
        'txtKingaku4
        '
        Me.txtKingaku4.BackColor = System.Drawing.Color.White
        Me.txtKingaku4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku4.Location = New System.Drawing.Point(305, 184)
        Me.txtKingaku4.Name = "txtKingaku4"
        Me.txtKingaku4.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku4.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku4.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku4.TabIndex = 34
        '
        'txtKingaku3
        '
        Me.txtKingaku3.BackColor = System.Drawing.Color.White
        Me.txtKingaku3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku3.Location = New System.Drawing.Point(234, 184)
        Me.txtKingaku3.Name = "txtKingaku3"
        Me.txtKingaku3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku3.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku3.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku3.TabIndex = 33
        '
        'txtKingaku2
        '
        Me.txtKingaku2.BackColor = System.Drawing.Color.White
        Me.txtKingaku2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku2.Location = New System.Drawing.Point(163, 184)
        Me.txtKingaku2.Name = "txtKingaku2"
        Me.txtKingaku2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku2.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku2.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku2.TabIndex = 32
        '
        'txtKingaku1
        '
        Me.txtKingaku1.BackColor = System.Drawing.Color.White
        Me.txtKingaku1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku1.Location = New System.Drawing.Point(98, 184)
        Me.txtKingaku1.Name = "txtKingaku1"
        Me.txtKingaku1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKingaku1.OutBackColor = System.Drawing.Color.White
        Me.txtKingaku1.Size = New System.Drawing.Size(56, 22)
        Me.txtKingaku1.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 187)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 15)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "未収　金額"
        '
        'txtCellGT
        '
        Me.txtCellGT.BackColor = System.Drawing.Color.White
        Me.txtCellGT.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCellGT.Location = New System.Drawing.Point(98, 212)
        Me.txtCellGT.Name = "txtCellGT"
        Me.txtCellGT.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCellGT.OutBackColor = System.Drawing.Color.White
        Me.txtCellGT.Size = New System.Drawing.Size(56, 22)
        Me.txtCellGT.TabIndex = 39
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(15, 215)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(77, 15)
        Me.Label27.TabIndex = 38
        Me.Label27.Text = "未収　合計"
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 525)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.Text = "オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKozaNameCell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtKozaName As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtKozaNumberCell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtKozaNumber As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBankCell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBank As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTelCell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNameCell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtName As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2Cell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1Cell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtZipCell As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtZip As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCellDay As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCellNow As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtCellPName As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtCellPAdd As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtCellPZip As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCellPrintDay As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtCellRangai As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCellSeikyu7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtCellSeikyu6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtCellSeikyu5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtCellSeikyu4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtCellSeikyu3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtCellSeikyu2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtCellSeikyu1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCellGT As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtKingaku7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtKingaku1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtGaiNyu7 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtGaiNyu6 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtGaiNyu5 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtGaiNyu4 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtGaiNyu3 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtGaiNyu2 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents txtGaiNyu1 As WakoTextBoxEx.WakoTextBoxEx
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
