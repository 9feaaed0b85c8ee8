''' <summary>
''' Lets the user view and edit a set of string settings kept in shared variables that this form
''' reads and writes but does not declare. On load, each shared value is copied into its matching
''' text box. On save, each text box is copied back using the same pairing, then Put_Sys is called
''' and the form closes. Cancel closes without copying anything back, so edits made in the boxes are
''' dropped. The load and save handlers must list the same control and variable pairs, or a value
''' would either show stale text or never be stored.
''' </summary>
Public Class frmOption


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Nothing is written back here, so every shared variable keeps the value it had when the
        ' form opened.
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click


        ' Text is stored exactly as typed, with no trimming or checks, so an empty box stores an
        ' empty string.
        strUserZip = txtZip.Text
        strUserZipCell = txtZipCell.Text
        strUserAddress1 = txtAddress1.Text
        strUserAddress1Cell = txtAddress1Cell.Text
        strUserAddress2 = txtAddress2.Text
        strUserAddress2Cell = txtAddress2Cell.Text
        strUserName = txtName.Text
        strUserNameCell = txtNameCell.Text
        strUserTel = txtTel.Text
        strUserTelCell = txtTelCell.Text
        strUserBank = txtBank.Text
        strUserBankCell = txtBankCell.Text
        strUserKozaNumber = txtKozaNumber.Text
        strUserKozaNumberCell = txtKozaNumberCell.Text
        strUserKozaName = txtKozaName.Text
        strUserKozaNameCell = txtKozaNameCell.Text

        ' This block uses the same pairs as the load handler's second block, in the same order.
        strTokusokuPZipCell = txtCellPZip.Text
        strTokusokuPAddCell = txtCellPAdd.Text
        strTokusokuPNameCell = txtCellPName.Text
        strTokusokuPRangaiCell = txtCellRangai.Text
        strTokusokuPPrintCell = txtCellPrintDay.Text
        strTokusokuGenzaiCell = txtCellNow.Text
        strTokusokuKijituCell = txtCellDay.Text

        ' The arrays are written only at indexes 1 to 7; index 0 is never touched by this form.
        strTokusokuSeikyuCell(1) = txtCellSeikyu1.Text
        strTokusokuSeikyuCell(2) = txtCellSeikyu2.Text
        strTokusokuSeikyuCell(3) = txtCellSeikyu3.Text
        strTokusokuSeikyuCell(4) = txtCellSeikyu4.Text
        strTokusokuSeikyuCell(5) = txtCellSeikyu5.Text
        strTokusokuSeikyuCell(6) = txtCellSeikyu6.Text
        strTokusokuSeikyuCell(7) = txtCellSeikyu7.Text

        strTokusokuGainyuCell(1) = txtGaiNyu1.Text
        strTokusokuGainyuCell(2) = txtGaiNyu2.Text
        strTokusokuGainyuCell(3) = txtGaiNyu3.Text
        strTokusokuGainyuCell(4) = txtGaiNyu4.Text
        strTokusokuGainyuCell(5) = txtGaiNyu5.Text
        strTokusokuGainyuCell(6) = txtGaiNyu6.Text
        strTokusokuGainyuCell(7) = txtGaiNyu7.Text

        strTokusokuKingakuCell(1) = txtKingaku1.Text
        strTokusokuKingakuCell(2) = txtKingaku2.Text
        strTokusokuKingakuCell(3) = txtKingaku3.Text
        strTokusokuKingakuCell(4) = txtKingaku4.Text
        strTokusokuKingakuCell(5) = txtKingaku5.Text
        strTokusokuKingakuCell(6) = txtKingaku6.Text
        strTokusokuKingakuCell(7) = txtKingaku7.Text
        strTokusokuGTCell = txtCellGT.Text

        ' Put_Sys is called only after every shared variable above has been assigned, so any read
        ' it makes of them sees the edited values.
        Dim intReturn As Integer
        intReturn = Put_Sys()
        ' The form closes after the Put_Sys call, whatever value that call returns.
        Me.Close()
    End Sub

    Private Sub frmOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Takes the icon from the frmMain default instance, so this dialog shows the same icon as
        ' that form.
        Me.Icon = frmMain.Icon

        ' Filling the boxes from the shared variables means reopening the form shows the last
        ' saved values.
        txtZip.Text = strUserZip
        txtZipCell.Text = strUserZipCell
        txtAddress1.Text = strUserAddress1
        txtAddress1Cell.Text = strUserAddress1Cell
        txtAddress2.Text = strUserAddress2
        txtAddress2Cell.Text = strUserAddress2Cell
        txtName.Text = strUserName
        txtNameCell.Text = strUserNameCell
        txtTel.Text = strUserTel
        txtTelCell.Text = strUserTelCell
        txtBank.Text = strUserBank
        txtBankCell.Text = strUserBankCell
        txtKozaNumber.Text = strUserKozaNumber
        txtKozaNumberCell.Text = strUserKozaNumberCell
        txtKozaName.Text = strUserKozaName
        txtKozaNameCell.Text = strUserKozaNameCell

        txtCellPZip.Text = strTokusokuPZipCell
        txtCellPAdd.Text = strTokusokuPAddCell
        txtCellPName.Text = strTokusokuPNameCell
        txtCellRangai.Text = strTokusokuPRangaiCell
        txtCellPrintDay.Text = strTokusokuPPrintCell
        txtCellNow.Text = strTokusokuGenzaiCell
        txtCellDay.Text = strTokusokuKijituCell

        ' Reads the same indexes 1 to 7 that the save handler writes, so each box shows back what
        ' was saved at that index.
        txtCellSeikyu1.Text = strTokusokuSeikyuCell(1)
        txtCellSeikyu2.Text = strTokusokuSeikyuCell(2)
        txtCellSeikyu3.Text = strTokusokuSeikyuCell(3)
        txtCellSeikyu4.Text = strTokusokuSeikyuCell(4)
        txtCellSeikyu5.Text = strTokusokuSeikyuCell(5)
        txtCellSeikyu6.Text = strTokusokuSeikyuCell(6)
        txtCellSeikyu7.Text = strTokusokuSeikyuCell(7)

        txtGaiNyu1.Text = strTokusokuGainyuCell(1)
        txtGaiNyu2.Text = strTokusokuGainyuCell(2)
        txtGaiNyu3.Text = strTokusokuGainyuCell(3)
        txtGaiNyu4.Text = strTokusokuGainyuCell(4)
        txtGaiNyu5.Text = strTokusokuGainyuCell(5)
        txtGaiNyu6.Text = strTokusokuGainyuCell(6)
        txtGaiNyu7.Text = strTokusokuGainyuCell(7)

        txtKingaku1.Text = strTokusokuKingakuCell(1)
        txtKingaku2.Text = strTokusokuKingakuCell(2)
        txtKingaku3.Text = strTokusokuKingakuCell(3)
        txtKingaku4.Text = strTokusokuKingakuCell(4)
        txtKingaku5.Text = strTokusokuKingakuCell(5)
        txtKingaku6.Text = strTokusokuKingakuCell(6)
        txtKingaku7.Text = strTokusokuKingakuCell(7)
        txtCellGT.Text = strTokusokuGTCell
    End Sub

End Class
