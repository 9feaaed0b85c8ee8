''' <summary>The search job on the stand-in database's sample data (stubs/orca/data.sql) of this month.</summary>
Public Class SearchTests

    ''' <summary>
    ''' Reads a column through `FormattedValue`, so amounts compare as displayed, with separators.
    ''' </summary>
    Private Shared Function Column(ByVal objMain As frmMain, ByVal intColumn As Integer) As String()
        Return objMain.dgvData.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(intColumn).FormattedValue)).ToArray
    End Function

    ''' <summary>
    ''' Sets the data kind, the sort order and the amount filter, then runs the search exactly as a
    ''' user would.
    ''' </summary>
    Private Shared Sub Search(ByVal objMain As frmMain, ByVal objKind As RadioButton, ByVal objSort As RadioButton, ByVal strMisyu As String)
        objKind.Checked = True
        objSort.Checked = True
        objMain.txtMisyu.Text = strMisyu
        objMain.cmdSearch.PerformClick()
    End Sub

    <Fact>
    Public Sub Search_FillsGridWithUnpaidBillsOfThePeriod()
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()
                   Dim d As Func(Of Integer, String) = Function(n) Convert_Date_Wareki(New Date(Date.Today.Year, Date.Today.Month, 1).AddDays(n), 6)
                   Search(objMain, objMain.optData1, objMain.optSort2, "")

                   ' The group caption carries the row count.
                   Assert.Equal("検索結果  13件", objMain.GroupBox2.Text)
                   Assert.Equal({"00002", "00003", "00003", "00003", "00003", "00003", "00003", "00003", "00003", "00003", "00004", "00001", "00001"}, Column(objMain, 0))
                   ' 00002: inpatient; unpaid less than the insurance part
                   Assert.Equal({"00002", "佐藤 花子", "サトウ ハナコ", "女", d(14), "入院", "社保", "30,800", "9,400", "400", "40,200", "10,000", "30,200", "0", "30,200", d(1) & "～" & d(14)},
                                objMain.dgvData.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)).ToArray)
                   ' 00004: public funding (koh_ftn) as the insurance part
                   Assert.Equal({"3,000", "3,100", "6,100", "3,000", "3,100", "6,100"}, {7, 8, 10, 12, 13, 14}.Select(Function(i) CStr(objMain.dgvData.Rows(10).Cells(i).FormattedValue)))
                   ' 00001: outpatient, unpaid split; then part-paid with no self-pay part
                   Assert.Equal({"男", d(2), "外来", "2,500", "500", "2,500", "500", "3,000", ""}, {3, 4, 5, 7, 8, 12, 13, 14, 15}.Select(Function(i) CStr(objMain.dgvData.Rows(11).Cells(i).FormattedValue)))
                   ' Row 12 is the second bill of 00001: 1,000 in column 11, 500 in column 12, 0
                   ' in column 13, 500 in column 14.
                   Assert.Equal({"1,000", "500", "0", "500"}, {11, 12, 13, 14}.Select(Function(i) CStr(objMain.dgvData.Rows(12).Cells(i).FormattedValue)))

                   ' Data options 2 and 3 each pick a subset of the 13 rows, 11 and 2, together
                   ' making up the full result.
                   Search(objMain, objMain.optData2, objMain.optSort1, "")
                   Assert.Equal({"00001", "00001", "00003", "00003", "00003", "00003", "00003", "00003", "00003", "00003", "00003"}, Column(objMain, 0))
                   Search(objMain, objMain.optData3, objMain.optSort1, "")
                   Assert.Equal({"00002", "00004"}, Column(objMain, 0))
                   ' The filter accepts "1,500" with a separator and keeps rows whose column 14 is
                   ' at least 1,500, so 1,500 itself stays. Sort option 3 orders them from largest
                   ' to smallest.
                   Search(objMain, objMain.optData1, objMain.optSort3, "1,500")
                   Assert.Equal({"30,200", "6,100", "3,000", "1,900", "1,800", "1,700", "1,600", "1,500"}, Column(objMain, 14))
                   Assert.Equal("検索結果  8件", objMain.GroupBox2.Text)

                   ' 検索 clicked again while the rows load is not taken
                   Dim strShown As String = ""
                   ' The handler removes itself first, so only the first added row triggers it.
                   ' `BeginInvoke` posts the second click to run when the window thread next
                   ' handles messages. The test requires that click to raise no error window and
                   ' to leave the two-row result unchanged.
                   Dim objClick As DataGridViewRowsAddedEventHandler = Nothing
                   objClick = Sub()
                                  RemoveHandler objMain.dgvData.RowsAdded, objClick
                                  objMain.BeginInvoke(New Action(AddressOf objMain.cmdSearch.PerformClick))
                              End Sub
                   AddHandler objMain.dgvData.RowsAdded, objClick
                   Answer("エラー発生", Sub(f)
                                       strShown = f.Text
                                       f.Close()
                                   End Sub)
                   Search(objMain, objMain.optData3, objMain.optSort1, "")
                   Assert.Equal("", strShown)
                   Assert.Equal({"00002", "00004"}, Column(objMain, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_SortsInTheOrderChosen()
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()

                   ' With a 3000 filter, three patients remain. Sort options 4 and 2 give 00002,
                   ' 00004, 00001, and option 1 gives patient-number order.
                   Search(objMain, objMain.optData1, objMain.optSort4, "3000")
                   Assert.Equal({"00002", "00004", "00001"}, Column(objMain, 0))
                   Search(objMain, objMain.optData1, objMain.optSort1, "3000")
                   Assert.Equal({"00001", "00002", "00004"}, Column(objMain, 0))
                   Search(objMain, objMain.optData1, objMain.optSort2, "3000")
                   Assert.Equal({"00002", "00004", "00001"}, Column(objMain, 0))
                   ' At 1900, patient 00003's single 1,900 bill joins the list. Option 3 places it
                   ' after the larger amounts.
                   Search(objMain, objMain.optData1, objMain.optSort3, "1900")
                   Assert.Equal({"00002", "00004", "00001", "00003"}, Column(objMain, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_NonNumericAmountGivesMessageAndKeepsGrid()
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()
                   Dim strShown As String = ""
                   ' The two-row result from the first search is what must survive the failed
                   ' search.
                   Search(objMain, objMain.optData3, objMain.optSort1, "")

                   Answer("金額エラー", Sub(f)
                                        strShown = f.Text
                                        f.Close()
                                    End Sub)
                   ' A non-numeric amount stops the search with a message, and the grid keeps its
                   ' earlier rows.
                   Search(objMain, objMain.optData1, objMain.optSort1, "abc")

                   Assert.Equal("金額エラー", strShown)
                   Assert.Equal({"00002", "00004"}, Column(objMain, 0))
               End Sub)
    End Sub

End Class
