Option Explicit On

Imports Npgsql
Imports VB = Microsoft.VisualBasic

Public Class frmMain

    ''' <summary>
    ''' Closes the main form; the menu item File &gt; End does the same.
    ''' </summary>
    Private Sub cmdEnd_Click(sender As System.Object, e As System.EventArgs) Handles cmdEnd.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Exports the grid rows through DGV2EXCEL2 into the 未収督促一覧.XLS template under Get_AppPath2().
    ''' It also adds a title block and a totals row built from the intWGT sums that Set_Data left
    ''' behind. So run it only after a search in this session, or the totals are stale or zero.
    ''' </summary>
    Private Sub cmdItiran_Click(sender As System.Object, e As System.EventArgs) Handles cmdItiran.Click

        ' With no rows there is nothing to print, and the totals would be meaningless.
        If dgvData.Rows.Count = 0 Then Exit Sub

        Dim strWrite() As String
        ' The last argument to DGV2EXCEL2 defaults to 1. It becomes 0 when chkPreview is ticked,
        ' so the export is told which mode to use.
        Dim intLineStart As Integer = 1
        ReDim strWrite(10)
        Dim strTotal(16) As String

        Dim intReturn As Integer
        Dim intLoop As Integer

        If chkPreview.Checked = True Then

            intLineStart = 0

        End If

        ' Each header entry is a short prefix, a comma, then the text. Entry 1 carries today's
        ' date converted by Convert_Date_Wareki with style 1, and entry 2 carries the search
        ' period from the two date pickers.
        strWrite(0) = ""
        strWrite(1) = "H1," & Convert_Date_Wareki(Date.Today, 1)
        strWrite(2) = "B3," & txtSDay1.Value & " ～ " & txtSDay2.Value

        ' The money columns 7 to 14 switch to "###0" only while the export runs, so their cells
        ' are formatted without thousands separators. After the call they go back to the grid's
        ' own "#,##0" format, the same one Set_Grid sets.
        For intLoop = 7 To 14

            dgvData.Columns(intLoop).DefaultCellStyle.Format = "###0"

        Next intLoop

        ' The totals row lines up with the grid columns. Slot 5 holds the row count from intWGT(1)
        ' with the suffix 件, and slots 7 to 9 hold the insurance share, self-pay and tax sums from
        ' intWGT(2..4). The other slots stay blank.
        strTotal(1) = ""
        strTotal(2) = ""
        strTotal(3) = "　<<合計>>"
        strTotal(4) = ""
        strTotal(5) = intWGT(1).ToString("#,0") & "件"
        strTotal(6) = ""
        strTotal(7) = intWGT(2).ToString("#,0")
        strTotal(8) = intWGT(3).ToString("#,0")
        strTotal(9) = intWGT(4).ToString("#,0")
        strTotal(10) = ""


        ' The return code is stored but not checked, so the format restore below always runs
        ' whatever the export reports.
        intReturn = DGV2EXCEL2(XlsReportCtrl1,
                                    Me.dgvData, Get_AppPath2() & "\未収督促一覧.XLS", "未収督促一覧", 5, 40,
                                    strWrite, 2, "H2", strTotal, 10, intLineStart)

        For intLoop = 7 To 14

            dgvData.Columns(intLoop).DefaultCellStyle.Format = "#,##0"

        Next intLoop

    End Sub

    ''' <summary>
    ''' Writes the grid to a CSV file whose default name carries today's date, for example
    ''' 未収一覧20240131.csv when run on 31 January 2024. The file name comes from a save dialog opened
    ''' in Get_AppPath2.
    ''' </summary>
    Private Sub cmdOut_Click(sender As System.Object, e As System.EventArgs) Handles cmdOut.Click

        If dgvData.Rows.Count = 0 Then Exit Sub

        Dim strSaveFileName As String
        Dim strFilter As String = "CSVファイル(*.csv)|*.csv|すべてのファイル(*.*)|*.*"

        Dim intReturn As Integer

        strSaveFileName = Save_FileName("未収一覧" & Date.Today.ToString("yyyyMMdd") & ".csv", Get_AppPath2,
                                      strFilter, "保存するファイル名")

        ' An empty name from Save_FileName skips the export. A DGV2CSV result of 0 is reported as
        ' success and any other value as an error.
        If strSaveFileName.Length > 0 Then
            intReturn = DGV2CSV(dgvData, strSaveFileName)
            If intReturn = 0 Then
                MessageBox.Show(strSaveFileName & "で保存しました。", "CSV出力", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("エラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Builds one SQL statement from four pieces in a fixed order: select/join, base WHERE, amount
    ''' filter, ORDER BY. It then hands the statement to Set_Data, which fills the grid.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click

        Dim strWWSQL As String

        Dim strOrderBY As String = ""
        Dim strSDay1, strSDay2 As String
        Dim strSQL1 As String
        Dim strSQL3 As String
        Dim strWhere As String
        Dim intReturn As Integer
        Dim decMisyu As Decimal

        ' If the amount box has text, it must pass both Is_Numeric and Decimal.TryParse, otherwise
        ' the search stops with a message. An empty box means any nonzero outstanding balance.
        If txtMisyu.Text.Length > 0 Then

            If Is_Numeric(txtMisyu.Text) = False OrElse _
                Decimal.TryParse(txtMisyu.Text, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.CurrentCulture, decMisyu) = False Then
                MessageBox.Show("未収金額を指定して下さい。", "金額エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The invariant culture keeps the decimal point a '.' in the SQL whatever the user's
            ' locale is. For example, an input of 1000 adds " AND skymoney-nyukin_total>=1000".
            strWhere = " AND skymoney-nyukin_total>=" & decMisyu.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Else
            strWhere = " AND skymoney-nyukin_total<>0"
        End If

        ' Dates become yyyyMMdd text because the BETWEEN below compares them as strings against
        ' the stored date columns.
        strSDay1 = txtSDay1.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
        strSDay2 = txtSDay2.Value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)

        ' Each billing row is joined to patient number, name, sex and birthday, to the insurance
        ' combination and to its insurer record. The LEFT JOIN to tbl_syunou_nyuin keeps
        ' outpatient rows that have no inpatient detail. Their rmsagaku and syuskj_ftn columns
        ' then come back null, which Set_Data treats as zero.
        strSQL1 = "SELECT DISTINCT tbl_ptnum.ptnum, tbl_ptinf.kananame, tbl_ptinf.name, tbl_ptinf.sex, tbl_ptinf.birthday, tbl_pthkninf.hknjanum, tbl_syunou_main.*, skymoney-nyukin_total AS misyukin, " & _
        " tbl_syunou_nyuin.rmsagaku, tbl_syunou_nyuin.rmsagaku_tax_sai,tbl_syunou_nyuin.syuskj_ryoyohi, " & _
        "tbl_syunou_nyuin.syuskj_ftn,tbl_syunou_nyuin.ryoyohi_life,tbl_hkncombi.syu_tanseidoname || tbl_hkncombi.koh1_tanseidoname AS HokenName" & _
" FROM (((tbl_syunou_main LEFT JOIN tbl_syunou_nyuin ON (tbl_syunou_main.hospnum = tbl_syunou_nyuin.hospnum) AND (tbl_syunou_main." & _
        "denpnum = tbl_syunou_nyuin.denpnum) AND (tbl_syunou_main.ptid = tbl_syunou_nyuin.ptid) AND (tbl_syunou_main.nyugaikbn = tbl_sy" & _
          "unou_nyuin.nyugaikbn)) INNER JOIN (tbl_ptnum INNER JOIN tbl_ptinf ON (tbl_ptnum.hospnum = tbl_ptinf.hospnum)" & _
          " AND (tbl_ptnum.ptid = tbl_ptinf.ptid)) ON (tbl_syunou_main.hospnum = tbl_ptinf.hospnum) AND (tbl_syunou_main.ptid = tbl_ptinf.ptid)) " & _
          "INNER JOIN tbl_hkncombi ON (tbl_syunou_main.hospnum = tbl_hkncombi.hospnum) " & _
          "AND (tbl_syunou_main.ptid = tbl_hkncombi.ptid) AND (cast(tbl_syunou_main.hkncombinum as integer) = tbl_hkncombi.hkncombinum)" & _
          ") INNER JOIN tbl_pthkninf ON (tbl_hkncombi.hknid = tbl_pthkninf.hknid) AND (tbl_hkncombi.ptid = tbl_pthkninf.ptid)"


        ' Rows whose two status codes equal '3' are excluded. The date filter uses skyedymd for
        ' nyugaikbn '1', which Set_Data shows as 入院, and sryymd for every other row, so the one
        ' range applies to both kinds.
        strSQL3 = " Where denpjtikbn<>'3' AND createkbn<>'3'" & _
                " AND case when tbl_syunou_main.nyugaikbn='1' then skyedymd else sryymd end Between '" & strSDay1 & "' And '" & strSDay2 & "'"

        ' optData2 keeps only code '2' and optData3 only code '1'. With neither option checked,
        ' both kinds are returned.
        If optData2.Checked = True Then

            strSQL3 = strSQL3 & " AND tbl_syunou_main.nyugaikbn='2'"
        ElseIf optData3.Checked = True Then

            strSQL3 = strSQL3 & " AND tbl_syunou_main.nyugaikbn='1'"

        End If

        ' If no sort option is checked, strOrderBY stays empty and the rows come back in whatever
        ' order the database returns.
        If optSort1.Checked = True Then

            strOrderBY = " ORDER BY ptnum,sryymd"

        ElseIf optSort2.Checked = True Then

            strOrderBY = " ORDER BY kananame,sryymd"

        ElseIf optSort3.Checked = True Then

            strOrderBY = " ORDER BY skymoney-nyukin_total DESC,ptnum,sryymd"

        ElseIf optSort4.Checked = True Then

            strOrderBY = " ORDER BY skymoney-nyukin_total DESC,kananame,sryymd"
        End If

        ' strSQL3 starts with WHERE, so strWhere, which begins with AND, must come after it and
        ' before the ORDER BY.
        strWWSQL = strSQL1 + strSQL3 + strWhere + strOrderBY

        ' The return value of Set_Data is not used here; errors are reported inside Set_Data
        ' itself.
        intReturn = Set_Data(strWWSQL)

    End Sub

    ''' <summary>
    ''' Opens the reminder print dialog modally and disposes of it on return. An empty grid makes
    ''' the button do nothing.
    ''' </summary>
    Private Sub cmdTokusoku_Click(sender As System.Object, e As System.EventArgs) Handles cmdTokusoku.Click

        If dgvData.Rows.Count = 0 Then Exit Sub

        Dim objForm As frmPrintTokusoku

        objForm = New frmPrintTokusoku
        objForm.ShowInTaskbar = False
        objForm.ShowDialog(Me)
        objForm.Dispose()

    End Sub

    ''' <summary>
    ''' Runs the startup sequence in order: the password check, the command-line debug switch,
    ''' system settings, grid layout, the default date range, connection settings, and finally
    ''' opening the shared Npgsql connection. Any exception skips the remaining steps.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim intReturn As Integer
        Dim strTmpCommandLine As String

        Dim objKani As frmKaniPass
        Dim objError As Exception

        Try

            '簡易パスワード
            intFreeDay = 21
            ' These module-level values are set before frmKaniPass is shown, so that dialog can
            ' read them.
            strProductID1 = "DG5"
            strProductID2 = "PW"
            intPassHoushiki = 1
            strMemberHP = "http://www.vendor-site.example/pass/member_orca_misyu_tokusoku.htm"

            objKani = New frmKaniPass
            objKani.ShowInTaskbar = False
            objKani.ShowDialog(Me)
            objKani.Dispose()

            ' The command line is read after the password dialog. A "Debug55" marker therefore
            ' overrides whatever intUserComplet the dialog set, and it also turns on intDebugMode.
            ' The marker is removed before the rest is kept in strStartUpCommand.
            strTmpCommandLine = Get_CommandLine()
            If strTmpCommandLine.Length > 0 AndAlso strTmpCommandLine.IndexOf("Debug55") >= 0 Then
                intUserComplet = 1
                intDebugMode = 1
                strTmpCommandLine = strTmpCommandLine.Replace("Debug55", "").Trim
            End If
            strStartUpCommand = strTmpCommandLine

            ' A value of -1 ends the whole program at once; 0 keeps it running with " - 試用中" added
            ' to the title.
            If intUserComplet = -1 Then
                End
            End If

            If intUserComplet = 0 Then
                Me.Text = Me.Text & " - 試用中"
            End If

            intReturn = Get_Sys()

            ' The grid columns must exist before any search, because Set_Data and the exports
            ' address cells by index 0 to 15.
            intReturn = Set_Grid()

            ' The default search range is the current month: the first day is built from a
            ' "yyyy/MM/01" string, and the month end comes from Get_GetumatuDay.
            txtSDay1.Value = Date.Parse(Date.Today.ToString("yyyy/MM/01"))
            txtSDay2.Value = Date.Parse(basNetKyoutuu.Get_GetumatuDay(Date.Today.ToString("yyyy/MM/dd")))

            intReturn = basORCA.Get_Sys_ORCA2

            ' The manual menu item is enabled only when manual.pdf exists under Get_AppPath().
            mnuHelpManual.Enabled = System.IO.File.Exists(Get_AppPath() & "\manual.pdf")

            ' When no server address is stored, the connection settings dialog (its default
            ' instance) is shown first, so that Create_Connection_Npgsql2 has settings to build
            ' from.
            If basORCA.strORCAIPAddress.Length = 0 Then
                MessageBox.Show("ORCAの接続設定を行って下さい。", "初回起動", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmORCASetting2_2.ShowDialog(Me)
            End If
            strNpgsqlConnection = Create_Connection_Npgsql2()

            ' The connection and command objects are shared at module level, and the connection
            ' stays open for later queries.
            NpgsqlConn = New NpgsqlConnection(strNpgsqlConnection)
            NpgsqlCmd = New NpgsqlCommand
            NpgsqlConn.Open()

        Catch objError
            ' A failure whose message contains 接続の確立に失敗 is shown as a connection error and clears
            ' NpgsqlConnOpen. Any other error only shows its message.
            If objError.Message.IndexOf("接続の確立に失敗") >= 0 Then
                MessageBox.Show("ORCAに接続できません。", "ORCA接続エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                NpgsqlConnOpen = False
            Else
                MessageBox.Show(objError.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End Try

    End Sub

    Private Sub mnuFileEnd_Click(sender As System.Object, e As System.EventArgs) Handles mnuFileEnd.Click

        Me.Close()

    End Sub

    Private Sub mnuHelpAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpAbout.Click

        Dim objForm As frmAbout2

        objForm = New frmAbout2
        objForm.ShowInTaskbar = False
        objForm.ShowDialog(Me)
        objForm.Dispose()

    End Sub

    ''' <summary>
    ''' Process.Start opens manual.pdf from Get_AppPath2() in whatever application the system
    ''' associates with PDF files.
    ''' </summary>
    Private Sub mnuHelpManual_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpManual.Click

        Process.Start(Get_AppPath2() & "\manual.pdf")

    End Sub

    Private Sub mnuToolOption_Click(sender As System.Object, e As System.EventArgs) Handles mnuToolOption.Click

        Dim objForm As frmOption

        objForm = New frmOption
        objForm.ShowInTaskbar = False
        objForm.ShowDialog(Me)
        objForm.Dispose()

    End Sub

    Private Sub mnuToolORCA_Click(sender As System.Object, e As System.EventArgs) Handles mnuToolORCA.Click

        Dim objForm As frmORCASetting2_2

        objForm = New frmORCASetting2_2
        objForm.ShowInTaskbar = False
        objForm.ShowDialog(Me)
        objForm.Dispose()

    End Sub

    ''' <summary>
    ''' Runs the query, clears and refills the grid, and computes the running totals in intWGT. The
    ''' result code is 0 after a normal run. If an exception occurs, it keeps whatever value was
    ''' held before the exception. The cursor and the search button are restored on both paths.
    ''' </summary>
    Private Function Set_Data(ByVal strWWSQL As String) As Integer

        Dim returnValue As Integer = 0

        Dim intLoop As Integer
        Dim intRowCount As Integer = 0
        Dim intLineCount As Integer = 0

        Dim intKingaku0 As Integer = 0
        Dim intKingaku00 As Integer = 0
        Dim intKingaku01 As Integer = 0
        Dim intKingaku02 As Integer = 0
        Dim intKingaku03 As Integer = 0
        Dim intKingaku04 As Integer = 0

        Dim intHokenMisyu As Integer = 0
        Dim intJihiMisyu As Integer = 0

        Dim strSex As String

        Try

            ' The totals are reset before the query, so a failed search leaves intWGT at zero
            ' rather than at the last results.
            For intLoop = 1 To 20

                intWGT(intLoop) = 0

            Next intLoop
            ' Disabling Search prevents a second search from starting while Application.DoEvents
            ' below processes clicks.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            cmdSearch.Enabled = False

            With dgvData
                .Visible = False

                ' The grid is hidden while rows are removed one at a time from index 0, which
                ' avoids repainting after each removal.
                If .Rows.Count > 0 Then

                    For intLoop = 1 To .Rows.Count

                        .Rows.RemoveAt(0)

                    Next intLoop

                End If

                .Visible = True
            End With

            ' After this call the rows are read from the shared NpgsqlDataRdr.
            returnValue = Execute_QueryNpgSQL(strWWSQL, 1)

            For intLoop = 1 To 15

                intWGT(intLoop) = 0

            Next intLoop

            ' intWGT slots: 1 count, 2 insurance share, 3 self-pay, 4 tax, 5 billed, 6 paid, 7 and
            ' 8 the split of the outstanding amount, 9 outstanding.
            If Not NpgsqlDataRdr Is Nothing AndAlso NpgsqlDataRdr.HasRows Then

                ' The counter starts at -1 so that the first Rows.Add gives row 0.
                intLineCount = -1
                intRowCount = 0

                With dgvData
                    .Visible = False

                    Do Until NpgsqlDataRdr.Read = False

                        intLineCount += 1

                        .Rows.Add()


                        .Rows(intLineCount).Cells(0).Value = NpgsqlDataRdr("ptnum").ToString.Trim
                        .Rows(intLineCount).Cells(1).Value = NpgsqlDataRdr("name").ToString.Trim
                        .Rows(intLineCount).Cells(2).Value = NpgsqlDataRdr("kananame").ToString.Trim

                        ' Only code "2" shows 女; any other value, including an empty one, shows 男.
                        strSex = "男"

                        If NpgsqlDataRdr("sex").ToString = "2" Then
                            strSex = "女"
                        End If

                        .Rows(intLineCount).Cells(3).Value = strSex    '性別

                        ' Rows with code "1" show the billing end date and the billing period;
                        ' other rows show the treatment date and leave the period blank.
                        If NpgsqlDataRdr("nyugaikbn").ToString = "1" Then

                            .Rows(intLineCount).Cells(5).Value = "入院"    '区分
                            .Rows(intLineCount).Cells(4).Value = Convert_ORCADate_Wareki2(NpgsqlDataRdr("skyedymd").ToString.Trim)    '発生年月日
                            .Rows(intLineCount).Cells(15).Value = Convert_ORCADate_Wareki3(NpgsqlDataRdr("skystymd").ToString.Trim, 3) & "～" & _
                            Convert_ORCADate_Wareki3(NpgsqlDataRdr("skyedymd").ToString.Trim, 3)     '診療期間

                        Else
                            .Rows(intLineCount).Cells(5).Value = "外来"
                            .Rows(intLineCount).Cells(4).Value = Convert_ORCADate_Wareki2(NpgsqlDataRdr("sryymd").ToString.Trim)
                            .Rows(intLineCount).Cells(15).Value = ""

                        End If

                        .Rows(intLineCount).Cells(6).Value = NpgsqlDataRdr("hokenname").ToString.Trim    '保険組み合わせ
                        intWGT(1) += 1

                        ' The insurance share is normally hkntekmoney. When hkntekkbn is "1",
                        ' koh_ftn is used instead.
                        intKingaku01 = CInt(NpgsqlDataRdr("hkntekmoney"))

                        If NpgsqlDataRdr("hkntekkbn").ToString.Trim = "1" Then

                            intKingaku01 = CInt(NpgsqlDataRdr("koh_ftn"))

                        End If

                        intHokenMisyu = 0

                        ' A null syuskj_ftn from the left join becomes an empty string and counts
                        ' as 0. Example: hkntekmoney 3000 plus syuskj_ftn 1200 gives 4200 in
                        ' column 7.
                        If NpgsqlDataRdr("syuskj_ftn").ToString.Trim.Length > 0 Then
                            intHokenMisyu = CInt(NpgsqlDataRdr("syuskj_ftn"))
                        End If

                        intHokenMisyu += intKingaku01

                        .Rows(intLineCount).Cells(7).Value = intHokenMisyu
                        intWGT(2) += intHokenMisyu

                        ' Self-pay is jihi_total plus jihi_total_tax, plus rmsagaku when present.
                        ' Example: 2000 + 200 + 500 gives 2700 in column 8.
                        intKingaku02 = CInt(NpgsqlDataRdr("jihi_total_tax") + NpgsqlDataRdr("jihi_total"))    '診療日ごとの金額

                        intJihiMisyu = 0

                        If NpgsqlDataRdr("rmsagaku").ToString.Trim.Length > 0 Then
                            intJihiMisyu = CInt(NpgsqlDataRdr("rmsagaku"))
                        End If

                        intJihiMisyu += intKingaku02

                        .Rows(intLineCount).Cells(8).Value = intJihiMisyu
                        intWGT(3) += intJihiMisyu


                        intKingaku03 = CInt(NpgsqlDataRdr("skymoney_tax_sai"))

                        .Rows(intLineCount).Cells(9).Value = intKingaku03

                        intWGT(4) += intKingaku03

                        intKingaku0 = CInt(NpgsqlDataRdr("skymoney"))

                        .Rows(intLineCount).Cells(10).Value = intKingaku0
                        intWGT(5) += intKingaku0


                        intKingaku00 = CInt(NpgsqlDataRdr("nyukin_total"))

                        .Rows(intLineCount).Cells(11).Value = intKingaku00
                        intWGT(6) += intKingaku00

                        ' Outstanding is billed minus paid. For example, skymoney 10000 and
                        ' nyukin_total 4000 give 6000 in column 14.
                        intKingaku04 = intKingaku0 - intKingaku00

                        .Rows(intLineCount).Cells(14).Value = intKingaku04

                        intWGT(9) += intKingaku04

                        ' Splits the outstanding amount between columns 12 and 13. With no
                        ' self-pay, all of it goes to 12. If it covers the insurance share, 12
                        ' gets that share and 13 the rest. Otherwise 12 gets all of it. Example:
                        ' outstanding 6000 and share 4200 give 4200 and 1800.
                        If intKingaku04 > 0 Then

                            If intJihiMisyu = 0 Then

                                intKingaku02 = intKingaku04
                                intKingaku03 = 0

                            ElseIf intKingaku04 >= intHokenMisyu Then

                                intKingaku03 = intKingaku04 - intHokenMisyu
                                intKingaku02 = intHokenMisyu

                            Else
                                intKingaku03 = 0
                                intKingaku02 = intKingaku04
                            End If

                        Else
                            intKingaku02 = 0
                            intKingaku03 = 0
                        End If

                        intWGT(7) += intKingaku02
                        .Rows(intLineCount).Cells(12).Value = intKingaku02 '保険未収金


                        intWGT(8) += intKingaku03
                        .Rows(intLineCount).Cells(13).Value = intKingaku03 '自費未収金

                        intRowCount += 1

                        ' Lets the window repaint and react during long result sets.
                        Application.DoEvents()  '忙しい時に必要

                    Loop

                    .Visible = True

                End With

                NpgsqlDataRdr.Close()

            End If


            ' The result count is shown even when nothing matched, as "0件".
            GroupBox2.Text = "検索結果  " & intRowCount.ToString & "件"

            returnValue = 0

        Catch ex As Exception

            ' An error can happen while the grid is hidden, so the grid is made visible again
            ' before the message is shown.
            dgvData.Visible = True
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default
        cmdSearch.Enabled = True

        Return returnValue

    End Function

    ''' <summary>
    ''' Builds the 16 fixed columns that the rest of the form addresses by index. Returns 0 on
    ''' success or -1 after showing an error.
    ''' </summary>
    Private Function Set_Grid() As Integer

        Dim returnValue As Integer = 0

        Dim intLoop As Integer

        Dim objColumn As DataGridViewColumn

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try

            With dgvData

                .Visible = False

                'RowHeadersDefaultCellStyleプロパティを設定
                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns.Add("column1", "患者番号")
                .Columns(0).HeaderText = "患者番号"
                .Columns(0).Width = 80
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Add("column2", "氏名")
                .Columns(1).HeaderText = "氏名"
                .Columns(1).Width = 130
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Add("column3", "フリガナ")
                .Columns(2).HeaderText = "フリガナ"
                .Columns(2).Width = 130
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Add("column4", "性別")
                ' The header is shortened to "性" to fit the 30-pixel column.
                .Columns(3).HeaderText = "性"
                .Columns(3).Width = 30
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns.Add("column5", "発生日")
                .Columns(4).HeaderText = "発生日"
                .Columns(4).Width = 90
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns.Add("column6", "区分")
                .Columns(5).HeaderText = "区分"
                .Columns(5).Width = 50
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns.Add("column7", "保険")
                .Columns(6).HeaderText = "保険"
                .Columns(6).Width = 80
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


                .Columns.Add("column8", "保険負担")
                .Columns(7).HeaderText = "保険負担"
                .Columns(7).Width = 85
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


                .Columns.Add("column9", "自費")
                .Columns(8).HeaderText = "自費"
                .Columns(8).Width = 85
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column10", "消費税")
                .Columns(9).HeaderText = "消費税"
                .Columns(9).Width = 85
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column11", "請求金額")
                .Columns(10).HeaderText = "請求金額"
                .Columns(10).Width = 85
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column12", "入金額")
                .Columns(11).HeaderText = "入金額"
                .Columns(11).Width = 85
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column13", "保険未収")
                .Columns(12).HeaderText = "保険未収"
                .Columns(12).Width = 85
                .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column14", "自費未収")
                .Columns(13).HeaderText = "自費未収"
                .Columns(13).Width = 85
                .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column15", "未収金計")
                .Columns(14).HeaderText = "未収金計"
                .Columns(14).Width = 85
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns.Add("column16", "請求期間")
                .Columns(15).HeaderText = "請求期間"
                .Columns(15).Width = 180
                .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ' Freezing column 1 keeps the number and name columns in place while scrolling
                ' horizontally.
                .Columns(1).Frozen = True
                .Columns(1).DividerWidth = 1

                ' The money columns 7 to 14 display with thousands separators. cmdItiran_Click
                ' switches them to "###0" while it exports and then restores this format.
                For intLoop = 7 To 14

                    dgvData.Columns(intLoop).DefaultCellStyle.Format = "#,##0"

                Next intLoop

            End With

            ' Header-click sorting is turned off, so the grid keeps the order chosen by the ORDER
            ' BY in the search.
            For Each objColumn In dgvData.Columns
                objColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dgvData.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            dgvData.Visible = True
            returnValue = 0

        Catch ex As Exception

            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            returnValue = -1

        End Try

        Return returnValue

    End Function


End Class
