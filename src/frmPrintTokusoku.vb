' Prints reminder letters for unpaid bills listed in the main form's data grid by filling an Excel
' template through the VBReport control. The print button maps the preview checkbox to a flag and
' calls Print_Tokusoku. Print_Tokusoku reads the grid rows in order and starts a letter page
' whenever the patient number changes. Each header is filled from ORCA_Get_PatientData and from
' shared sender variables, and each page holds up to seven billing lines, with extra lines for one
' patient spilling onto a continuation page that repeats the header. The three date fields set on
' load supply the dates printed on every page.
Imports VBReport.XlsReportCtrl
Public Class frmPrintTokusoku


    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click

        Dim intRet As Integer
        ' Print_Tokusoku treats 1 as preview and any other value as direct printing, so the
        ' checkbox is mapped to that flag.
        Dim intPreview As Integer = 0


        If chkPreview.Checked = True Then
            intPreview = 1
        End If

        ' The return code is not acted on here because Print_Tokusoku shows its own error message
        ' before returning -1.
        intRet = Print_Tokusoku(intPreview)

    End Sub

    Private Sub frmPrintTokusoku_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The three dates default to today and are later read back as text by Print_Tokusoku,
        ' which converts each one with CDate.
        Me.Icon = frmMain.Icon
        txtCalcDay.Value = Date.Today
        txtPrintDay.Value = Date.Today
        txtPayDay.Value = Date.Today

    End Sub


    ''' <summary>
    ''' Builds every letter on the template, then previews when intPreview is 1 and otherwise prints
    ''' to strPrinterName2. Returns 0 on success and -1 after showing the error. Output happens only
    ''' after the loop, so an exception while filling pages previews or prints nothing.
    ''' </summary>
    Private Function Print_Tokusoku(ByVal intPreview As Integer) As Integer

        Dim blnRet As Boolean
        Dim intRet As Integer = 0
        Dim intDataRowCount As Integer
        Dim intRow As Integer
        ' Line slot from 1 to 7 on the current page, used to index the strTokusoku*Cell arrays, so
        ' it must return to 1 whenever a page begins.
        Dim intSeikyu As Integer = 1
        Dim strPtnum As String
        Dim strSyubetu As String
        Dim strKingaku As String
        ' Sum of the amounts on the current page only; it is written to the total cell and reset
        ' at each page break.
        Dim intKingaku As Integer = 0
        Dim intGK As Integer
        Dim intPage As Integer = 0
        ' Set to 1 when the current row needs a fresh letter header to be filled in.
        Dim intWPrintFlag As Integer = 0

        ' Patient number of the letter being built. Comparing it with each row groups only
        ' consecutive rows, so a patient whose rows are not adjacent gets a separate letter for
        ' each run.
        Dim strTempPt As String = ""
        Dim strSeikyuDate As String
        Dim strSeikyuDateList As String
        Dim strtemp() As String

        Dim strWorkFile As String
        Dim strWorkSheet As String

        strWorkFile = basNetKyoutuu.Get_AppPath2() + "\未収督促.xls"
        strWorkSheet = "未収督促"

        intKingaku = 0

        Try
            Cursor.Current = Cursors.WaitCursor

            intDataRowCount = frmMain.dgvData.Rows.Count
            intPage = 0

            With XlsReportCtrl1
                .FileName = strWorkFile
                .Start.File()
                ' The first page is opened before the loop, so an empty grid still ends and
                ' outputs one template page with a total of 0.
                .Page.Begin(strWorkSheet, "1")
                intWPrintFlag = 1
                For intRow = 0 To intDataRowCount - 1
                    ' Columns read: 0 patient number, 4 billing date, 5 bill type, 14 amount and
                    ' 15 an optional date range.
                    strPtnum = frmMain.dgvData.Rows(intRow).Cells(0).Value
                    strSeikyuDate = frmMain.dgvData.Rows(intRow).Cells(4).Value
                    strSyubetu = frmMain.dgvData.Rows(intRow).Cells(5).Value
                    strKingaku = frmMain.dgvData.Rows(intRow).Cells(14).Value
                    strSeikyuDateList = ""

                    ' A non-blank column 15 is split on ～ into two dates, each reformatted with
                    ' Convert_Date_Wareki mode 6 and then rejoined; a blank value leaves the range
                    ' empty.
                    If frmMain.dgvData.Rows(intRow).Cells(15).Value.ToString.Trim.Length > 0 Then
                        strtemp = frmMain.dgvData.Rows(intRow).Cells(15).Value.ToString.Split("～"c)
                        strSeikyuDateList = basNetKyoutuu.Convert_Date_Wareki(CDate(strtemp(0)), 6) + "～" + Convert_Date_Wareki(CDate(strtemp(1)), 6)
                    End If

                    If strTempPt <> strPtnum Then
                        ' For the first row the page opened before the loop is used as is, while
                        ' later patient changes close the previous letter with its total and open
                        ' a fresh page.
                        If intPage = 0 Then
                            strTempPt = strPtnum
                            intWPrintFlag = 1
                        Else
                            If strTokusokuGTCell.Length > 0 Then
                                .Cell(strTokusokuGTCell).Value = intKingaku.ToString("#,##0")
                            End If
                            strTempPt = strPtnum
                            .Page.Attr.Center = 1
                            .Page.End()
                            .Page.Begin(strWorkSheet, "1")
                            intSeikyu = 1
                            intWPrintFlag = 1
                        End If
                    Else
                        ' Same patient as the previous row, so no header is written and the row
                        ' just takes the next line slot.
                        intWPrintFlag = 0
                    End If

                    If intWPrintFlag = 1 Then
                        intPage = intPage + 1

                        ' Loads the patient's address and name into the shared strORCAPatient*
                        ' variables. The overflow branch reuses them without fetching again, so
                        ' they must still hold this patient's data when a continuation page is
                        ' made.
                        intRet = ORCA_Get_PatientData(strPtnum)

                        ' Each template position is optional: an empty cell address skips that
                        ' field, here and throughout.
                        If strUserZipCell.Length > 0 Then
                            .Cell(strUserZipCell).Value = strUserZip
                        End If
                        If strUserAddress1Cell.Length > 0 Then
                            .Cell(strUserAddress1Cell).Value = strUserAddress1
                        End If
                        If strUserAddress2Cell.Length > 0 Then
                            .Cell(strUserAddress2Cell).Value = strUserAddress2
                        End If
                        If strUserNameCell.Length > 0 Then
                            .Cell(strUserNameCell).Value = strUserName
                        End If
                        If strUserTelCell.Length > 0 Then
                            .Cell(strUserTelCell).Value = strUserTel
                        End If
                        If strUserBankCell.Length > 0 Then
                            .Cell(strUserBankCell).Value = strUserBank
                        End If
                        If strUserKozaNumberCell.Length > 0 Then
                            .Cell(strUserKozaNumberCell).Value = strUserKozaNumber
                        End If
                        If strUserKozaNameCell.Length > 0 Then
                            .Cell(strUserKozaNameCell).Value = strUserKozaName
                        End If

                        If strTokusokuPZipCell.Length > 0 Then
                            .Cell(strTokusokuPZipCell).Value = strORCAPatientHomeZip
                        End If
                        If strTokusokuPAddCell.Length > 0 Then
                            .Cell(strTokusokuPAddCell).Value = strORCAPatientHomeAdd + strORCAPatientHomeAdd2
                        End If
                        If strTokusokuPNameCell.Length > 0 Then
                            .Cell(strTokusokuPNameCell).Value = strORCAPatientName
                        End If
                        If strTokusokuPRangaiCell.Length > 0 Then
                            .Cell(strTokusokuPRangaiCell).Value = strPtnum
                        End If
                        If strTokusokuPPrintCell.Length > 0 Then
                            .Cell(strTokusokuPPrintCell).Value = Convert_Date_Wareki(CDate(txtPrintDay.Text), 1)
                        End If
                        If strTokusokuGenzaiCell.Length > 0 Then
                            .Cell(strTokusokuGenzaiCell).Value = Convert_Date_Wareki(CDate(txtCalcDay.Text), 1)
                        End If
                        If strTokusokuKijituCell.Length > 0 Then
                            .Cell(strTokusokuKijituCell).Value = Convert_Date_Wareki(CDate(txtPayDay.Text), 1)
                        End If
                        ' The page total restarts here so that only this letter's lines are added
                        ' to it.
                        intKingaku = 0
                        intWPrintFlag = 0
                    End If


                    ' Slots 1 to 7 fit on one page. For example, with nine rows for one patient,
                    ' rows 1 to 7 fill slots 1 to 7. Row 8 finds intSeikyu at 8, closes the page
                    ' with the seven-line total and goes into slot 1 of a new page, and row 9 then
                    ' uses slot 2.
                    If intSeikyu <= 7 Then
                        If strTokusokuSeikyuCell(intSeikyu).Length > 0 Then
                            ' Rows whose type is "外来" show their single billing date, and every
                            ' other type shows the date range taken from column 15.
                            If strSyubetu = "外来" Then
                                .Cell(strTokusokuSeikyuCell(intSeikyu)).Value = Convert_Date_Wareki(CDate(strSeikyuDate), 6)
                            Else
                                .Cell(strTokusokuSeikyuCell(intSeikyu)).Value = strSeikyuDateList
                            End If
                        End If
                        If strTokusokuGainyuCell(intSeikyu).Length > 0 Then
                            .Cell(strTokusokuGainyuCell(intSeikyu)).Value = strSyubetu
                        End If
                        If strTokusokuKingakuCell(intSeikyu).Length > 0 Then
                            ' Amounts that fail Is_Numeric leave the cell blank and add nothing to
                            ' the total; numeric ones are parsed as Integer and shown with
                            ' thousands separators.
                            If Is_Numeric(strKingaku) = True Then
                                intGK = Integer.Parse(strKingaku)
                                .Cell(strTokusokuKingakuCell(intSeikyu)).Value = intGK.ToString("#,##0")
                                intKingaku = intKingaku + intGK
                            End If
                        End If
                    Else
                        ' The page is full, so it is closed with its own total and a continuation
                        ' page is started with the same header as the patient's first page.
                        If strTokusokuGTCell.Length > 0 Then
                            .Cell(strTokusokuGTCell).Value = intKingaku.ToString("#,##0")
                        End If
                        .Page.Attr.Center = 1
                        .Page.End()
                        .Page.Begin(strWorkSheet, "1")
                        intPage = intPage + 1

                        If strUserZipCell.Length > 0 Then
                            .Cell(strUserZipCell).Value = strUserZip
                        End If
                        If strUserAddress1Cell.Length > 0 Then
                            .Cell(strUserAddress1Cell).Value = strUserAddress1
                        End If
                        If strUserAddress2Cell.Length > 0 Then
                            .Cell(strUserAddress2Cell).Value = strUserAddress2
                        End If
                        If strUserNameCell.Length > 0 Then
                            .Cell(strUserNameCell).Value = strUserName
                        End If
                        If strUserTelCell.Length > 0 Then
                            .Cell(strUserTelCell).Value = strUserTel
                        End If
                        If strUserBankCell.Length > 0 Then
                            .Cell(strUserBankCell).Value = strUserBank
                        End If
                        If strUserKozaNumberCell.Length > 0 Then
                            .Cell(strUserKozaNumberCell).Value = strUserKozaNumber
                        End If
                        If strUserKozaNameCell.Length > 0 Then
                            .Cell(strUserKozaNameCell).Value = strUserKozaName
                        End If

                        If strTokusokuPZipCell.Length > 0 Then
                            .Cell(strTokusokuPZipCell).Value = strORCAPatientHomeZip
                        End If
                        If strTokusokuPAddCell.Length > 0 Then
                            .Cell(strTokusokuPAddCell).Value = strORCAPatientHomeAdd + strORCAPatientHomeAdd2
                        End If
                        If strTokusokuPNameCell.Length > 0 Then
                            .Cell(strTokusokuPNameCell).Value = strORCAPatientName
                        End If
                        If strTokusokuPRangaiCell.Length > 0 Then
                            .Cell(strTokusokuPRangaiCell).Value = strPtnum
                        End If
                        If strTokusokuPPrintCell.Length > 0 Then
                            .Cell(strTokusokuPPrintCell).Value = Convert_Date_Wareki(CDate(txtPrintDay.Text), 1)
                        End If
                        If strTokusokuGenzaiCell.Length > 0 Then
                            .Cell(strTokusokuGenzaiCell).Value = Convert_Date_Wareki(CDate(txtCalcDay.Text), 1)
                        End If
                        If strTokusokuKijituCell.Length > 0 Then
                            .Cell(strTokusokuKijituCell).Value = Convert_Date_Wareki(CDate(txtPayDay.Text), 1)
                        End If
                        intKingaku = 0
                        intWPrintFlag = 0
                        intSeikyu = 1

                        ' 1行目再設定
                        If strTokusokuSeikyuCell(intSeikyu).Length > 0 Then
                            ' Puts the current row into slot 1 of the continuation page; the
                            ' increment after this block moves the next row to slot 2.
                            If strSyubetu = "外来" Then
                                .Cell(strTokusokuSeikyuCell(intSeikyu)).Value = Convert_Date_Wareki(CDate(strSeikyuDate), 6)
                            Else
                                .Cell(strTokusokuSeikyuCell(intSeikyu)).Value = strSeikyuDateList
                            End If

                        End If
                        If strTokusokuGainyuCell(intSeikyu).Length > 0 Then
                            .Cell(strTokusokuGainyuCell(intSeikyu)).Value = strSyubetu
                        End If
                        If strTokusokuKingakuCell(intSeikyu).Length > 0 Then
                            If Is_Numeric(strKingaku) = True Then
                                intGK = Integer.Parse(strKingaku)
                                .Cell(strTokusokuKingakuCell(intSeikyu)).Value = intGK.ToString("#,##0")
                                intKingaku = intKingaku + intGK
                            End If
                        End If
                    End If
                    ' Runs for every row, including one that has just started a new page, so the
                    ' slot always points to the next free line.
                    intSeikyu = intSeikyu + 1
                Next


                ' Closes the last letter, which the loop never closes because pages there end only
                ' on a patient change or an overflow.
                If strTokusokuGTCell.Length > 0 Then
                    .Cell(strTokusokuGTCell).Value = intKingaku.ToString("#,##0")
                End If
                .Page.Attr.Center = 1
                .Page.End()

                .Option.ViewCaption = strViewCaption
                .Option.ViewWindowState = FormWindowState.Maximized
                ' Name offered when a copy is saved from the viewer, built from the sheet name.
                .Option.SaveName = strWorkSheet + "控え.xls"
                .Option.ViewZoom = xlViewZoom.ctrlViewDefault

                ' Any value other than 1 sends the pages straight to strPrinterName2 without
                ' showing a preview.
                If intPreview = 1 Then
                    .Out.PreView()
                Else
                    blnRet = .Option.SetPrinter(False, strPrinterName2)
                    .Out.DoPrint(strWorkSheet)
                End If
            End With

            intRet = 0
        Catch ex As Exception
            ' The cursor is restored before the message box so the wait cursor is not shown while
            ' the error is on screen.
            Cursor.Current = Cursors.Default

            MessageBox.Show(ex.Message, "エラー発生:督促状", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            intRet = -1
        End Try

        Cursor.Current = Cursors.Default

        Return intRet

    End Function
End Class
