''' <summary>
''' Common routines of the program: the INI file, the program's paths and command line, dates,
''' numbers, the save dialog, CSV, and the list on the report template.
''' </summary>
Module basNetKyoutuu

    ' 簡易パスワード: set by frmMain_Load for frmKaniPass, which sets intUserComplet.
    Public intFreeDay As Integer
    Public strProductID1 As String
    Public strProductID2 As String
    Public intPassHoushiki As Integer
    Public strMemberHP As String
    ''' <summary>-1 may not run, 0 runs as a trial, 1 runs as registered.</summary>
    Public intUserComplet As Integer = -1
    Public intDebugMode As Integer = 0
    Public strStartUpCommand As String = ""

    ' 印刷
    Public strViewCaption As String = "印刷プレビュー"
    ''' <summary>The printer for the letters; empty for the default printer.</summary>
    Public strPrinterName2 As String = ""

    ''' <summary>
    ''' Reads a key of an INI file as the Windows API does: the default when the file, section or
    ''' key is missing, cut to nSize - 1 characters. Returns the length read.
    ''' </summary>
    Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
                                     ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim intEnd As Integer
        Dim strLines As List(Of String) = Read_Ini(lpFileName)
        Dim intKey As Integer = Find_IniKey(strLines, lpAppName, lpKeyName, intEnd)
        Dim strValue As String = If(lpDefault, "")

        If intKey >= 0 Then strValue = strLines(intKey).Substring(strLines(intKey).IndexOf("="c) + 1).Trim
        If strValue.Length > nSize - 1 Then strValue = strValue.Substring(0, nSize - 1)
        lpReturnedString.Length = 0
        lpReturnedString.Append(strValue)

        Return strValue.Length
    End Function

    ''' <summary>
    ''' Writes a key of an INI file as the Windows API does, creating the file, section or key as
    ''' needed; a Nothing value deletes the key. Returns non-zero.
    ''' </summary>
    Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim intEnd As Integer
        Dim strLines As List(Of String) = Read_Ini(lpFileName)
        Dim intKey As Integer = Find_IniKey(strLines, lpAppName, lpKeyName, intEnd)

        If lpString Is Nothing Then
            If intKey >= 0 Then strLines.RemoveAt(intKey)
        ElseIf intKey >= 0 Then
            strLines(intKey) = lpKeyName & "=" & lpString
        ElseIf intEnd >= 0 Then
            strLines.Insert(intEnd, lpKeyName & "=" & lpString)
        Else
            strLines.Add("[" & lpAppName & "]")
            strLines.Add(lpKeyName & "=" & lpString)
        End If
        System.IO.File.WriteAllLines(lpFileName, strLines, System.Text.Encoding.GetEncoding("shift_jis"))

        Return 1
    End Function

    Private Function Read_Ini(ByVal strFile As String) As List(Of String)
        If Not System.IO.File.Exists(strFile) Then Return New List(Of String)
        Return System.IO.File.ReadAllLines(strFile, System.Text.Encoding.GetEncoding("shift_jis")).ToList
    End Function

    ''' <summary>
    ''' The line of the key in the section, or -1. intEnd is the line after the section's last key,
    ''' or -1 when there is no such section. Names match without regard to case.
    ''' </summary>
    Private Function Find_IniKey(ByVal strLines As List(Of String), ByVal strSection As String, ByVal strKey As String, ByRef intEnd As Integer) As Integer
        Dim blnIn As Boolean = False
        Dim strLine As String
        intEnd = -1

        For i As Integer = 0 To strLines.Count - 1
            strLine = strLines(i).Trim
            If strLine.StartsWith("[") AndAlso strLine.EndsWith("]") Then
                blnIn = String.Equals(strLine.Substring(1, strLine.Length - 2).Trim, strSection, StringComparison.OrdinalIgnoreCase)
                If blnIn Then intEnd = i + 1
            ElseIf blnIn AndAlso strLine.IndexOf("="c) > 0 Then
                intEnd = i + 1
                If String.Equals(strLine.Substring(0, strLine.IndexOf("="c)).Trim, strKey, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>The INI file beside the program, named after it, that Get_Sys reads.</summary>
    Function Get_IniFile() As String
        Return Get_AppPath() & "\" & Get_AppExeName2() & ".ini"
    End Function

    ''' <summary>The program's folder, with no trailing separator.</summary>
    Function Get_AppPath() As String
        Return Application.StartupPath.TrimEnd("\"c, "/"c)
    End Function

    Function Get_AppPath2() As String
        Return Get_AppPath()
    End Function

    ''' <summary>The program file's name without its extension.</summary>
    Function Get_AppExeName2() As String
        Return System.Reflection.Assembly.GetExecutingAssembly().GetName().Name
    End Function

    ''' <summary>The command line's arguments as one string.</summary>
    Function Get_CommandLine() As String
        Return String.Join(" ", Environment.GetCommandLineArgs().Skip(1))
    End Function

    ''' <summary>The last day of the month of strDay ("yyyy/MM/dd"), as "yyyy/MM/dd".</summary>
    Function Get_GetumatuDay(ByVal strDay As String) As String
        Dim datDay As Date = CDate(strDay)
        Return New Date(datDay.Year, datDay.Month, Date.DaysInMonth(datDay.Year, datDay.Month)).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' A Japanese era date: kind 6 the short form such as R08.12.15, any other kind the long form
    ''' such as 令和8年12月15日.
    ''' </summary>
    Function Convert_Date_Wareki(ByVal datDay As Date, ByVal intType As Integer) As String
        Dim objCalendar As New System.Globalization.JapaneseCalendar
        Dim intEra As Integer = objCalendar.GetEra(datDay)
        Dim intYear As Integer = objCalendar.GetYear(datDay)

        If intType = 6 Then
            Return "MTSHR".Substring(intEra - 1, 1) & intYear.ToString("00") & "." & datDay.ToString("MM.dd")
        End If
        Return "明治大正昭和平成令和".Substring((intEra - 1) * 2, 2) & intYear & "年" & datDay.Month & "月" & datDay.Day & "日"
    End Function

    ''' <summary>True for a number such as 1200 or 1,200.</summary>
    Function Is_Numeric(ByVal strValue As String) As Boolean
        Dim decValue As Decimal
        Return Decimal.TryParse(strValue, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.CurrentCulture, decValue)
    End Function

    ''' <summary>Asks for a file to save; the chosen path, or "" when cancelled.</summary>
    Function Save_FileName(ByVal strFileName As String, ByVal strFolder As String, ByVal strFilter As String, ByVal strTitle As String) As String
        Using objDialog As New SaveFileDialog With {.FileName = strFileName, .InitialDirectory = strFolder, .Filter = strFilter, .Title = strTitle}
            If objDialog.ShowDialog() = DialogResult.OK Then Return objDialog.FileName
        End Using
        Return ""
    End Function

    ''' <summary>
    ''' Writes the grid's headings and rows, as the grid shows them, to a CSV file in Shift_JIS.
    ''' Returns 0, or -1 when the file can't be written.
    ''' </summary>
    Function DGV2CSV(ByVal dgvData As DataGridView, ByVal strFile As String) As Integer
        Try
            Using objWriter As New System.IO.StreamWriter(strFile, False, System.Text.Encoding.GetEncoding("shift_jis"))
                objWriter.WriteLine(String.Join(",", dgvData.Columns.Cast(Of DataGridViewColumn).Select(Function(c) CSV_Item(c.HeaderText))))
                For Each objRow As DataGridViewRow In dgvData.Rows
                    objWriter.WriteLine(String.Join(",", objRow.Cells.Cast(Of DataGridViewCell).Select(Function(c) CSV_Item(CStr(c.FormattedValue)))))
                Next
            End Using
        Catch ex As Exception
            Return -1
        End Try

        Return 0
    End Function

    Private Function CSV_Item(ByVal strValue As String) As String
        If strValue.IndexOf(","c) >= 0 OrElse strValue.IndexOf(""""c) >= 0 Then Return """" & strValue.Replace("""", """""") & """"
        Return strValue
    End Function

    ''' <summary>
    ''' Fills the sheet strSheet of the template page by page with the grid: on each page the
    ''' header entries ("CELL,value") 1 to intHeaderCount and the page number in strPageCell, then
    ''' up to intPageLines rows from row intStartRow, grid column i in sheet column i + 1. After the
    ''' last row the totals entries 1 to intTotalCount, entry k under grid column k. intPreview 0
    ''' previews; any other value prints. Returns 0, or -1 after showing the error.
    ''' </summary>
    Function DGV2EXCEL2(ByVal objReport As VBReport.XlsReportCtrl.XlsReportCtrl, ByVal dgvData As DataGridView,
                        ByVal strTemplate As String, ByVal strSheet As String, ByVal intStartRow As Integer, ByVal intPageLines As Integer,
                        ByVal strHeader() As String, ByVal intHeaderCount As Integer, ByVal strPageCell As String,
                        ByVal strTotal() As String, ByVal intTotalCount As Integer, ByVal intPreview As Integer) As Integer
        Dim intPage As Integer = 0
        Dim intLine As Integer = intPageLines
        Dim Begin_Page As Action = Sub()
                                       If intPage > 0 Then objReport.Page.End()
                                       intPage += 1
                                       objReport.Page.Begin(strSheet, intPage.ToString)
                                       For i As Integer = 1 To intHeaderCount
                                           objReport.Cell(strHeader(i).Split(","c)(0)).Value = strHeader(i).Substring(strHeader(i).IndexOf(","c) + 1)
                                       Next
                                       objReport.Cell(strPageCell).Value = intPage.ToString
                                       intLine = 0
                                   End Sub

        Try
            objReport.FileName = strTemplate
            objReport.Start.File()
            For Each objRow As DataGridViewRow In dgvData.Rows
                If intLine = intPageLines Then Begin_Page()
                For i As Integer = 0 To dgvData.Columns.Count - 1
                    objReport.Cell(Column_Name(i) & (intStartRow + intLine)).Value = CStr(objRow.Cells(i).FormattedValue)
                Next
                intLine += 1
            Next
            If intLine = intPageLines Then Begin_Page()
            For i As Integer = 1 To intTotalCount
                objReport.Cell(Column_Name(i) & (intStartRow + intLine)).Value = strTotal(i)
            Next
            objReport.Page.End()

            objReport.Option.ViewCaption = strViewCaption
            objReport.Option.ViewWindowState = FormWindowState.Maximized
            objReport.Option.SaveName = strSheet & "控え.xls"
            If intPreview = 0 Then
                objReport.Out.PreView()
            Else
                objReport.Out.DoPrint(strSheet)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End Try

        Return 0
    End Function

    ''' <summary>The sheet column of index i (0 is A).</summary>
    Private Function Column_Name(ByVal i As Integer) As String
        Return If(i >= 26, Column_Name(i \ 26 - 1), "") & Chr(65 + i Mod 26)
    End Function

End Module
