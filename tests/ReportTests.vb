''' <summary>The list, CSV and dunning letter jobs, on the grid that the search fills from the sample data.</summary>
Public Class ReportTests

    ''' <summary>
    ''' Opens the file read-only and builds the workbook from the stream. The `Using` block closes
    ''' the stream as soon as the constructor returns, so the file is not held open. Later steps can
    ''' then move or rewrite it.
    ''' </summary>
    Private Shared Function Book(ByVal strFile As String) As HSSFWorkbook
        Using objStream As New System.IO.FileStream(strFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Return New HSSFWorkbook(objStream)
        End Using
    End Function

    ''' <summary>
    ''' Turns an A1-style address into zero-based indexes through `CellReference`. For example,
    ''' "H10" becomes row 9, column 7. A missing row or cell falls through the null-conditional
    ''' chain to "", so an unfilled position reads as empty text instead of throwing.
    ''' </summary>
    Private Shared Function Text(ByVal objBook As HSSFWorkbook, ByVal intSheet As Integer, ByVal strCell As String) As String
        Dim objRef As New NPOI.SS.Util.CellReference(strCell)
        Dim objRow As NPOI.SS.UserModel.IRow = objBook.GetSheetAt(intSheet).GetRow(objRef.Row)
        Return If(objRow?.GetCell(objRef.Col)?.StringCellValue, "")
    End Function

    ''' <summary>
    ''' Selects data option 1 and sort option 2 with no amount filter, then searches. Per the search
    ''' tests, this leaves 13 rows in the grid. The first row is patient 00002, showing 30,800 in
    ''' column 7.
    ''' </summary>
    Private Shared Function Search_All() As frmMain
        Dim objMain As frmMain = Main_Window()
        objMain.optData1.Checked = True
        objMain.optSort2.Checked = True
        objMain.txtMisyu.Text = ""
        objMain.cmdSearch.PerformClick()
        Return objMain
    End Function

    ''' <summary>
    ''' Finds the first open form whose caption matches exactly and closes it. It returns whether
    ''' one was found, so a caller can assert that a job opened its viewer window.
    ''' </summary>
    Private Shared Function Close_Window(ByVal strTitle As String) As Boolean
        Dim objForm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = strTitle)
        If objForm IsNot Nothing Then objForm.Close()
        Return objForm IsNot Nothing
    End Function

    <Fact>
    Public Sub List_WritesPagesOfFortyLinesWithHeaderAndTotals()
        UI.Run(Sub()
                   Dim objMain As frmMain = Search_All()
                   ' Adds 32 copies of row 0 to the 13 search rows, giving 45 rows (indexes 0 to
                   ' 44). At forty lines a page, rows 0 to 39 fill sheet 0 (A5 to A44). Rows 40 to
                   ' 44 land in A5 to A9 of sheet 1, so the marked last row is expected at A9 and
                   ' the totals one row below it.
                   For i As Integer = 14 To 45
                       objMain.dgvData.Rows.Add(objMain.dgvData.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray)
                   Next
                   objMain.dgvData.Rows(44).Cells(0).Value = "LAST"
                   ' With preview on, the job writes the copy workbook beside the program and
                   ' opens a viewer window, which `Close_Window` must find. With preview off (the
                   ' second click), it writes the print workbook instead.
                   objMain.chkPreview.Checked = True
                   objMain.cmdItiran.PerformClick()

                   Assert.True(Close_Window(strViewCaption))
                   Dim objBook As HSSFWorkbook = Book(Get_AppPath() & "/未収督促一覧控え.xls")
                   Assert.Equal(2, objBook.NumberOfSheets)
                   For intPage As Integer = 0 To 1
                       ' Every sheet repeats the header: today's era date in H1, the search period
                       ' in B3, the one-based page number in H2 and the first column heading in
                       ' A4.
                       Assert.Equal(Convert_Date_Wareki(Date.Today, 1), Text(objBook, intPage, "H1"))
                       Assert.Equal(objMain.txtSDay1.Value & " ～ " & objMain.txtSDay2.Value, Text(objBook, intPage, "B3"))
                       Assert.Equal((intPage + 1).ToString, Text(objBook, intPage, "H2"))
                       Assert.Equal("患者番号", Text(objBook, intPage, "A4"))
                   Next
                   Assert.Equal({"00002", "佐藤 花子", "30800", "30200"}, {"A5", "B5", "H5", "O5"}.Select(Function(c) Text(objBook, 0, c)))
                   ' The 40th line of sheet 0 is still a copy of row 0, which shows that sheet 0
                   ' holds exactly forty lines.
                   Assert.Equal("00002", Text(objBook, 0, "A44"))
                   Assert.Equal("LAST", Text(objBook, 1, "A9"))
                   ' The totals still count 13 items and use the `intWGT` sums, not the 45 grid
                   ' rows. So the count and sums come from what the search stored, and the copied
                   ' rows do not change them.
                   Assert.Equal({"　<<合計>>", "13件", intWGT(2).ToString("#,0"), intWGT(4).ToString("#,0")}, {"D10", "F10", "H10", "J10"}.Select(Function(c) Text(objBook, 1, c)))
                   ' After writing the list, the grid still shows its original formatted amount,
                   ' so the job leaves the displayed values as they were.
                   Assert.Equal("30,800", CStr(objMain.dgvData.Rows(0).Cells(7).FormattedValue))

                   objMain.chkPreview.Checked = False
                   objMain.cmdItiran.PerformClick()
                   Assert.Equal(2, Book(Get_AppPath() & "/print/未収督促一覧.xls").NumberOfSheets)
               End Sub)
    End Sub

    <Fact>
    Public Sub List_MissingTemplateShowsTheError()
        ' Moving this template away makes the list job fail. The `Finally` block moves it back
        ' even if the click throws, so later tests still find it.
        Dim strTemplate As String = Get_AppPath() & "/未収督促一覧.XLS"
        UI.Run(Sub()
                   Dim objMain As frmMain = Search_All()
                   Dim strShown As String = ""
                   System.IO.File.Move(strTemplate, strTemplate & ".keep")
                   Try
                       ' The error window is modal and blocks `PerformClick` until closed. The
                       ' answer must therefore be registered before the click, and it closes the
                       ' window while recording its caption.
                       Answer("エラー発生", Sub(f)
                                           strShown = f.Text
                                           f.Close()
                                       End Sub)
                       objMain.cmdItiran.PerformClick()
                   Finally
                       System.IO.File.Move(strTemplate & ".keep", strTemplate)
                   End Try
                   Assert.Equal("エラー発生", strShown)
                   ' A failed job leaves the grid's contents and formatting untouched.
                   Assert.Equal("30,800", CStr(objMain.dgvData.Rows(0).Cells(7).FormattedValue))
               End Sub)
    End Sub

    <Fact>
    Public Sub Csv_SavesTheGridAsShiftJis()
        ' A fresh GUID name keeps this output apart from any other file in the temp folder.
        Dim strFile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".csv")
        UI.Run(Sub()
                   Dim objMain As frmMain = Search_All()
                   Dim strSaved As String = ""
                   ' In the save dialog, the file-name combo box is the one already holding a
                   ' ".csv" name. It is overwritten with the temp path before "Save" is clicked.
                   ' Both answers are queued before the click, and each fires only once its window
                   ' is visible.
                   Answer("保存するファイル名", Sub(f)
                                            f.Controls.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".csv")).Text = strFile
                                            f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                        End Sub)
                   Answer("CSV出力", Sub(f)
                                       strSaved = f.Text
                                       f.Close()
                                   End Sub)
                   objMain.cmdOut.PerformClick()
                   Assert.Equal("CSV出力", strSaved)
               End Sub)

        ' Read back after the window step has finished, decoded as Shift_JIS. Fourteen lines are
        ' one heading plus the 13 grid rows.
        Dim strLines() As String = System.IO.File.ReadAllLines(strFile, System.Text.Encoding.GetEncoding("shift_jis"))
        Assert.Equal(14, strLines.Length)
        Assert.StartsWith("患者番号,氏名,フリガナ,性,発生日,区分,保険,保険負担,", strLines(0))
        Assert.StartsWith("00002,佐藤 花子,サトウ ハナコ,女,", strLines(1))
        ' Amounts of 1,000 or more keep their thousands separator and are therefore quoted.
        ' Smaller ones such as 400 and 0 are written bare.
        Assert.Contains(",社保,""30,800"",""9,400"",400,""40,200"",""10,000"",""30,200"",0,""30,200"",", strLines(1))
        System.IO.File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub Letters_OnePerPatientWithLinesTotalsAndSender()
        UI.Run(Sub()
                   Dim objMain As frmMain = Search_All()
                   ' `d(n)` is the format-6 era date of day n+1 of the current month. For example,
                   ' `d(1)` is the 2nd, matching the day offsets of the sample bills.
                   Dim d As Func(Of Integer, String) = Function(n) Convert_Date_Wareki(New Date(Date.Today.Year, Date.Today.Month, 1).AddDays(n), 6)
                   ' The sender's name, phone and phone-cell setting are overridden in memory
                   ' after loading. The `Get_Sys` call after the job reloads them from the INI
                   ' file, dropping these overrides. With the phone cell set to empty, U8 on the
                   ' letter stays blank.
                   Get_Sys()
                   strUserName = "テスト医院"
                   strUserTel = "03-0000-0000"
                   strUserTelCell = ""
                   Answer("督促状発行", Sub(f)
                                         With CType(f, frmPrintTokusoku)
                                             .chkPreview.Checked = False
                                             .cmdPrint.PerformClick()
                                             .Close()
                                         End With
                                     End Sub)
                   objMain.cmdTokusoku.PerformClick()
                   Get_Sys()

                   Dim objBook As HSSFWorkbook = Book(Get_AppPath() & "/print/未収督促.xls")
                   ' Letters follow the grid order: 00002, 00003, 00004, 00001. Patient 00003 has
                   ' nine bills, so seven lines go on sheet 1 (rows 36 to 48, every second row)
                   ' and two on sheet 2. AB50 totals each sheet on its own, for example 1,800 +
                   ' 1,900 = 3,700 on sheet 2.
                   Assert.Equal(5, objBook.NumberOfSheets)
                   Assert.Equal({"150-0001", "東京都渋谷区神宮前2-2-2", "佐藤 花子", "00002", Convert_Date_Wareki(Date.Today, 1), "テスト医院", ""},
                                {"C2", "C4", "C6", "AB1", "AA2", "U6", "U8"}.Select(Function(c) Text(objBook, 0, c)))
                   Assert.Equal({d(1) & "～" & d(14), "入院", "30,200", "", "30,200"}, {"E36", "U36", "AB36", "AB38", "AB50"}.Select(Function(c) Text(objBook, 0, c)))
                   Assert.Equal({"鈴木 一郎", d(1), "外来", "1,100", "1,700", "9,800"}, {"C6", "E36", "U36", "AB36", "AB48", "AB50"}.Select(Function(c) Text(objBook, 1, c)))
                   Assert.Equal({"鈴木 一郎", "テスト医院", d(8), "1,800", "1,900", "", "3,700"}, {"C6", "U6", "E36", "AB36", "AB38", "AB40", "AB50"}.Select(Function(c) Text(objBook, 2, c)))
                   Assert.Equal({"高橋 次郎", "6,100"}, {"C6", "AB50"}.Select(Function(c) Text(objBook, 3, c)))
                   Assert.Equal({"山田 太郎", d(2), "3,000", d(9), "500", "3,500"}, {"C6", "E36", "AB36", "E38", "AB38", "AB50"}.Select(Function(c) Text(objBook, 4, c)))

                   Answer("督促状発行", Sub(f)
                                         With CType(f, frmPrintTokusoku)
                                             .chkPreview.Checked = True
                                             .cmdPrint.PerformClick()
                                             .Close()
                                         End With
                                     End Sub)
                   objMain.cmdTokusoku.PerformClick()
                   ' With preview on, the letters go to the copy workbook beside the program, and
                   ' a viewer window opens that must be closed.
                   Assert.True(Close_Window(strViewCaption))
                   Assert.Equal(5, Book(Get_AppPath() & "/未収督促控え.xls").NumberOfSheets)
               End Sub)
    End Sub

End Class
