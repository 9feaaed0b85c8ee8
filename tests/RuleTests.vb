''' <summary>The rules that the jobs rest on: the INI file and the dates.</summary>
Public Class RuleTests

    <Fact>
    Public Sub Ini_ReadsAndWritesAsTheWindowsApi()
        Dim strFile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".ini")
        Dim ret As New System.Text.StringBuilder(256)

        ' With no file present, the default is returned along with its length, 2.
        Assert.Equal(2, GetPrivateProfileString("Option", "UserZip", "U3", ret, 256, strFile))
        Assert.Equal("U3", ret.ToString)
        ' The 300-character value is later replaced through a differently cased section and key.
        ' The file keeps one `[Option]` section under its first spelling. The key takes the last
        ' spelling and keeps its place before UserTel.
        WritePrivateProfileString("Option", "UserZip", New String("x"c, 300), strFile)
        WritePrivateProfileString("Option", "UserTel", "03", strFile)
        WritePrivateProfileString("ORCA", "Port", "5432", strFile)
        WritePrivateProfileString("option", "USERZIP", "〒100", strFile)
        Assert.Equal({"[Option]", "USERZIP=〒100", "UserTel=03", "[ORCA]", "Port=5432"}, System.IO.File.ReadAllLines(strFile, System.Text.Encoding.GetEncoding("shift_jis")))

        WritePrivateProfileString("Option", "UserTel", New String("x"c, 300), strFile)
        ' Section and key match regardless of case. Reading returns at most 255 characters, the
        ' 256-character buffer less one, and the count returned is that length.
        Assert.Equal(255, GetPrivateProfileString("OPTION", "usertel", "", ret, 256, strFile))
        Assert.Equal(New String("x"c, 255), ret.ToString)
        ' Writing `Nothing` removes the key, so the next read falls back to the default.
        WritePrivateProfileString("Option", "UserTel", Nothing, strFile)
        GetPrivateProfileString("Option", "UserTel", "none", ret, 256, strFile)
        Assert.Equal("none", ret.ToString)
        System.IO.File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub EraDates_ReadBackWithCDateEitherSideOfAnEraChange()
        ' The two days sit on either side of the Heisei-to-Reiwa change, and both era formats must
        ' parse back to the same date.
        For Each datDay As Date In {#4/30/2019#, #5/1/2019#}
            Assert.Equal(datDay, CDate(Convert_Date_Wareki(datDay, 1)))
            Assert.Equal(datDay, CDate(Convert_Date_Wareki(datDay, 6)))
        Next
        Assert.Equal({"平成31年4月30日", "R01.05.01", "H31.04.30", ""},
                     {Convert_Date_Wareki(#4/30/2019#, 1), Convert_ORCADate_Wareki2("20190501"), Convert_ORCADate_Wareki3("20190430", 3), Convert_ORCADate_Wareki2("")})
    End Sub

    <Fact>
    Public Sub GetumatuDay_IsTheLastDayOfALeapFebruary()
        ' 2024 is a leap year, so February ends on the 29th.
        Assert.Equal("2024/02/29", Get_GetumatuDay("2024/02/10"))
    End Sub

End Class
