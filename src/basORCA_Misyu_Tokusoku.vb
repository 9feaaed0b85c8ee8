''' <summary>
''' Keeps print settings for a reminder sheet in module-level strings that other code can read, and
''' loads and saves them from an INI file beside the executable under the "Option" section. The
''' fields mostly come in pairs: a user value (zip, addresses, name, phone, bank, account number and
''' name) and a matching Cell field holding an A1-style reference such as U3 or AB36. Get_Sys fills
''' every field from the file and supplies a fixed default reference for any cell key that is
''' missing. Put_Sys writes the current values back under the same key names. Get_Sys must run
''' before anything reads these fields, because until then they are all Nothing.
''' </summary>
Module basORCA_Misyu_Tokusoku

    ' 印刷設定のユーザー設定(郵便番号)
    Public strUserZip As String
    Public strUserAddress1 As String
    Public strUserAddress2 As String

    Public strUserName As String
    Public strUserTel As String
    Public strUserBank As String
    Public strUserKozaNumber As String
    Public strUserKozaName As String

    ''' <summary>
    ''' Each Cell field names the reference where the matching user value above is placed; Get_Sys
    ''' defaults these to U3–U8 and D58, Q58 and Z58 when the INI lacks the key.
    ''' </summary>
    Public strUserZipCell As String
    Public strUserAddress1Cell As String
    Public strUserAddress2Cell As String

    Public strUserNameCell As String
    Public strUserTelCell As String
    Public strUserBankCell As String
    Public strUserKozaNumberCell As String
    Public strUserKozaNameCell As String

    ''' <summary>
    ''' These references have no paired value field here; Get_Sys defaults them to C2, C4, C6, AB1,
    ''' AA2, Y19, K22 and AB50.
    ''' </summary>
    Public strTokusokuPZipCell As String
    Public strTokusokuPAddCell As String
    Public strTokusokuPNameCell As String
    Public strTokusokuPRangaiCell As String

    Public strTokusokuPPrintCell As String
    ''' <summary>
    ''' Declared with upper bound 7, so each array has slots 0 to 7, but Get_Sys and Put_Sys only
    ''' touch 1 to 7, one per row; slot 0 stays Nothing.
    ''' </summary>
    Public strTokusokuSeikyuCell(7) As String
    Public strTokusokuGainyuCell(7) As String
    Public strTokusokuKingakuCell(7) As String

    Public strTokusokuGenzaiCell As String
    Public strTokusokuKijituCell As String
    Public strTokusokuGTCell As String

    Public intWGT(20) As Integer


    Function Get_Sys() As Integer
        Dim i As Integer
        ' One buffer is reused for every read, and each call overwrites its contents. Passing
        ' Capacity as the size means a value longer than 255 characters comes back cut short.
        Dim ret As New System.Text.StringBuilder()
        ret.Capacity = 256
        Dim intRet As Integer
        ' The INI path is the startup folder plus a backslash only if one is missing, then
        ' Get_AppExeName2 and ".ini". For example, C:\App and a name of X give C:\App\X.ini.
        ' Put_Sys builds the same path, so both must stay in step.
        Dim strIniFile As String = Application.StartupPath
        If strIniFile.EndsWith("\") = False Then strIniFile = strIniFile + "\"
        strIniFile = strIniFile + Get_AppExeName2() + ".ini"

        ' Value keys default to an empty string, so a missing file yields blank user fields. The
        ' returned character count in intRet is never checked.
        intRet = GetPrivateProfileString("Option", "UserZip", "", ret, ret.Capacity, strIniFile)
        strUserZip = ret.ToString

        ' Cell keys pass their default straight to the API, which returns it only when the key is
        ' absent. A key that is present but blank stays blank here, unlike the row arrays below.
        intRet = GetPrivateProfileString("Option", "UserZipCell", "U3", ret, ret.Capacity, strIniFile)
        strUserZipCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserAddress1", "", ret, ret.Capacity, strIniFile)
        strUserAddress1 = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserAddress1Cell", "U4", ret, ret.Capacity, strIniFile)
        strUserAddress1Cell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserAddress2", "", ret, ret.Capacity, strIniFile)
        strUserAddress2 = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserAddress2Cell", "U5", ret, ret.Capacity, strIniFile)
        strUserAddress2Cell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserName", "", ret, ret.Capacity, strIniFile)
        strUserName = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserNameCell", "U6", ret, ret.Capacity, strIniFile)
        strUserNameCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserTel", "", ret, ret.Capacity, strIniFile)
        strUserTel = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserTelCell", "U8", ret, ret.Capacity, strIniFile)
        strUserTelCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserBank", "", ret, ret.Capacity, strIniFile)
        strUserBank = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserBankCell", "D58", ret, ret.Capacity, strIniFile)
        strUserBankCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserKozaNumber", "", ret, ret.Capacity, strIniFile)
        strUserKozaNumber = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserKozaNumberCell", "Q58", ret, ret.Capacity, strIniFile)
        strUserKozaNumberCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "UserKozaName", "", ret, ret.Capacity, strIniFile)
        strUserKozaName = ret.ToString
        intRet = GetPrivateProfileString("Option", "UserKozaNameCell", "Z58", ret, ret.Capacity, strIniFile)
        strUserKozaNameCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "TokusokuPZipCell", "C2", ret, ret.Capacity, strIniFile)
        strTokusokuPZipCell = ret.ToString
        intRet = GetPrivateProfileString("Option", "TokusokuPAddCell", "C4", ret, ret.Capacity, strIniFile)
        strTokusokuPAddCell = ret.ToString
        intRet = GetPrivateProfileString("Option", "TokusokuPNameCell", "C6", ret, ret.Capacity, strIniFile)
        strTokusokuPNameCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "TokusokuPRangaiCell", "AB1", ret, ret.Capacity, strIniFile)
        strTokusokuPRangaiCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "TokusokuPPrintCell", "AA2", ret, ret.Capacity, strIniFile)
        strTokusokuPPrintCell = ret.ToString

        intRet = GetPrivateProfileString("Option", "TokusokuGenzaiCell", "Y19", ret, ret.Capacity, strIniFile)
        strTokusokuGenzaiCell = ret.ToString
        intRet = GetPrivateProfileString("Option", "TokusokuKijituCell", "K22", ret, ret.Capacity, strIniFile)
        strTokusokuKijituCell = ret.ToString

        ' Row keys are numbered TokusokuSeikyuCell1 to TokusokuSeikyuCell7, and likewise for
        ' Gainyu and Kingaku. They are read with an empty default, and the real defaults are
        ' filled in afterwards.
        For i = 1 To 7
            intRet = GetPrivateProfileString("Option", "TokusokuSeikyuCell" + i.ToString, "", ret, ret.Capacity, strIniFile)
            strTokusokuSeikyuCell(i) = ret.ToString
            intRet = GetPrivateProfileString("Option", "TokusokuGainyuCell" + i.ToString, "", ret, ret.Capacity, strIniFile)
            strTokusokuGainyuCell(i) = ret.ToString
            intRet = GetPrivateProfileString("Option", "TokusokuKingakuCell" + i.ToString, "", ret, ret.Capacity, strIniFile)
            strTokusokuKingakuCell(i) = ret.ToString
        Next i
        ' An empty result covers both a missing key and one set to blank, so neither can clear a
        ' row reference. Defaults go down every second row, starting at 36. For example, a missing
        ' TokusokuSeikyuCell3 gives 36 + 2×2 = 40, so E40.
        If strTokusokuSeikyuCell(1).Length = 0 Then strTokusokuSeikyuCell(1) = "E36"
        If strTokusokuSeikyuCell(2).Length = 0 Then strTokusokuSeikyuCell(2) = "E38"
        If strTokusokuSeikyuCell(3).Length = 0 Then strTokusokuSeikyuCell(3) = "E40"
        If strTokusokuSeikyuCell(4).Length = 0 Then strTokusokuSeikyuCell(4) = "E42"
        If strTokusokuSeikyuCell(5).Length = 0 Then strTokusokuSeikyuCell(5) = "E44"
        If strTokusokuSeikyuCell(6).Length = 0 Then strTokusokuSeikyuCell(6) = "E46"
        If strTokusokuSeikyuCell(7).Length = 0 Then strTokusokuSeikyuCell(7) = "E48"

        ' Same row pattern as above, in column U: rows 36, 38 and so on up to 48.
        If strTokusokuGainyuCell(1).Length = 0 Then strTokusokuGainyuCell(1) = "U36"
        If strTokusokuGainyuCell(2).Length = 0 Then strTokusokuGainyuCell(2) = "U38"
        If strTokusokuGainyuCell(3).Length = 0 Then strTokusokuGainyuCell(3) = "U40"
        If strTokusokuGainyuCell(4).Length = 0 Then strTokusokuGainyuCell(4) = "U42"
        If strTokusokuGainyuCell(5).Length = 0 Then strTokusokuGainyuCell(5) = "U44"
        If strTokusokuGainyuCell(6).Length = 0 Then strTokusokuGainyuCell(6) = "U46"
        If strTokusokuGainyuCell(7).Length = 0 Then strTokusokuGainyuCell(7) = "U48"

        ' Same row pattern again, in column AB. The total reference read next defaults to AB50,
        ' two rows below the last of these.
        If strTokusokuKingakuCell(1).Length = 0 Then strTokusokuKingakuCell(1) = "AB36"
        If strTokusokuKingakuCell(2).Length = 0 Then strTokusokuKingakuCell(2) = "AB38"
        If strTokusokuKingakuCell(3).Length = 0 Then strTokusokuKingakuCell(3) = "AB40"
        If strTokusokuKingakuCell(4).Length = 0 Then strTokusokuKingakuCell(4) = "AB42"
        If strTokusokuKingakuCell(5).Length = 0 Then strTokusokuKingakuCell(5) = "AB44"
        If strTokusokuKingakuCell(6).Length = 0 Then strTokusokuKingakuCell(6) = "AB46"
        If strTokusokuKingakuCell(7).Length = 0 Then strTokusokuKingakuCell(7) = "AB48"

        intRet = GetPrivateProfileString("Option", "TokusokuGTCell", "AB50", ret, ret.Capacity, strIniFile)
        strTokusokuGTCell = ret.ToString

        ' Always returns 0, whether or not the file or any key existed.
        Return 0
    End Function


    ''' <summary>
    ''' Writes every field back under the exact key names Get_Sys reads. Calling Get_Sys and then
    ''' Put_Sys therefore stores the filled-in defaults in the file. Returns 0 no matter what the
    ''' write calls return.
    ''' </summary>
    Function Put_Sys() As Integer
        Dim i As Integer
        Dim intRet As Integer
        Dim strIniFile As String = Application.StartupPath
        If strIniFile.EndsWith("\") = False Then strIniFile = strIniFile + "\"
        strIniFile = strIniFile + Get_AppExeName2() + ".ini"

        intRet = WritePrivateProfileString("Option", "UserZip", strUserZip, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserZipCell", strUserZipCell, strIniFile)

        intRet = WritePrivateProfileString("Option", "UserAddress1", strUserAddress1, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserAddress1Cell", strUserAddress1Cell, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserAddress2", strUserAddress2, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserAddress2Cell", strUserAddress2Cell, strIniFile)

        intRet = WritePrivateProfileString("Option", "UserName", strUserName, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserNameCell", strUserNameCell, strIniFile)

        intRet = WritePrivateProfileString("Option", "UserTel", strUserTel, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserTelCell", strUserTelCell, strIniFile)

        intRet = WritePrivateProfileString("Option", "UserBank", strUserBank, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserBankCell", strUserBankCell, strIniFile)

        intRet = WritePrivateProfileString("Option", "UserKozaNumber", strUserKozaNumber, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserKozaNumberCell", strUserKozaNumberCell, strIniFile)

        intRet = WritePrivateProfileString("Option", "UserKozaName", strUserKozaName, strIniFile)
        intRet = WritePrivateProfileString("Option", "UserKozaNameCell", strUserKozaNameCell, strIniFile)


        intRet = WritePrivateProfileString("Option", "TokusokuPZipCell", strTokusokuPZipCell, strIniFile)
        intRet = WritePrivateProfileString("Option", "TokusokuPAddCell", strTokusokuPAddCell, strIniFile)
        intRet = WritePrivateProfileString("Option", "TokusokuPNameCell", strTokusokuPNameCell, strIniFile)
        intRet = WritePrivateProfileString("Option", "TokusokuPRangaiCell", strTokusokuPRangaiCell, strIniFile)
        intRet = WritePrivateProfileString("Option", "TokusokuPPrintCell", strTokusokuPPrintCell, strIniFile)

        intRet = WritePrivateProfileString("Option", "TokusokuGenzaiCell", strTokusokuGenzaiCell, strIniFile)
        intRet = WritePrivateProfileString("Option", "TokusokuKijituCell", strTokusokuKijituCell, strIniFile)

        ' Only slots 1 to 7 are written, giving the same numbered keys that Get_Sys reads back.
        For i = 1 To 7
            intRet = WritePrivateProfileString("Option", "TokusokuSeikyuCell" + i.ToString, strTokusokuSeikyuCell(i), strIniFile)
            intRet = WritePrivateProfileString("Option", "TokusokuGainyuCell" + i.ToString, strTokusokuGainyuCell(i), strIniFile)
            intRet = WritePrivateProfileString("Option", "TokusokuKingakuCell" + i.ToString, strTokusokuKingakuCell(i), strIniFile)
        Next i

        ' The total reference is written last, but order within the section does not matter,
        ' because every key is looked up by name.
        intRet = WritePrivateProfileString("Option", "TokusokuGTCell", strTokusokuGTCell, strIniFile)

        Return 0
    End Function

End Module
