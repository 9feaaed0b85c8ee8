''' <summary>
''' The ORCA database: the connection settings in the program's INI file, the Npgsql objects that
''' the search uses, the patient's details for the letters, and ORCA's dates as era dates.
''' </summary>
Module basORCA

    ' 接続設定 (section ORCA of the INI file)
    Public strORCAIPAddress As String = ""
    Public strORCAPort As String = "5432"
    Public strORCADBName As String = ""
    Public strORCAUser As String = ""
    Public strORCAPassword As String = ""

    Public strNpgsqlConnection As String
    Public NpgsqlConn As NpgsqlConnection
    Public NpgsqlCmd As NpgsqlCommand
    Public NpgsqlDataRdr As NpgsqlDataReader
    Public NpgsqlConnOpen As Boolean

    ' 患者情報 (ORCA_Get_PatientData)
    Public strORCAPatientName As String = ""
    Public strORCAPatientHomeZip As String = ""
    Public strORCAPatientHomeAdd As String = ""
    Public strORCAPatientHomeAdd2 As String = ""

    ''' <summary>
    ''' Reads the connection settings from the INI file; an empty address when none is saved.
    ''' Returns 0.
    ''' </summary>
    Function Get_Sys_ORCA2() As Integer
        Dim ret As New System.Text.StringBuilder(256)
        Dim strIniFile As String = Get_IniFile()

        GetPrivateProfileString("ORCA", "IPAddress", "", ret, 256, strIniFile)
        strORCAIPAddress = ret.ToString
        GetPrivateProfileString("ORCA", "Port", "5432", ret, 256, strIniFile)
        strORCAPort = ret.ToString
        GetPrivateProfileString("ORCA", "DBName", "", ret, 256, strIniFile)
        strORCADBName = ret.ToString
        GetPrivateProfileString("ORCA", "User", "", ret, 256, strIniFile)
        strORCAUser = ret.ToString
        GetPrivateProfileString("ORCA", "Password", "", ret, 256, strIniFile)
        strORCAPassword = ret.ToString

        Return 0
    End Function

    ''' <summary>Writes the connection settings to the INI file. Returns 0.</summary>
    Function Put_Sys_ORCA2() As Integer
        Dim strIniFile As String = Get_IniFile()

        WritePrivateProfileString("ORCA", "IPAddress", strORCAIPAddress, strIniFile)
        WritePrivateProfileString("ORCA", "Port", strORCAPort, strIniFile)
        WritePrivateProfileString("ORCA", "DBName", strORCADBName, strIniFile)
        WritePrivateProfileString("ORCA", "User", strORCAUser, strIniFile)
        WritePrivateProfileString("ORCA", "Password", strORCAPassword, strIniFile)

        Return 0
    End Function

    ''' <summary>The Npgsql connection string made from the connection settings.</summary>
    Function Create_Connection_Npgsql2() As String
        Dim objBuilder As New NpgsqlConnectionStringBuilder With {
            .Host = strORCAIPAddress, .Port = CInt(strORCAPort), .Database = strORCADBName,
            .Username = strORCAUser, .Password = strORCAPassword}

        Return objBuilder.ConnectionString
    End Function

    ''' <summary>
    ''' Runs the query on NpgsqlConn, opening it first when it is not open and closing a reader that
    ''' is still open, and leaves the reader in NpgsqlDataRdr (intMode 1). Returns 0.
    ''' </summary>
    Function Execute_QueryNpgSQL(ByVal strSQL As String, ByVal intMode As Integer) As Integer
        If NpgsqlDataRdr IsNot Nothing AndAlso Not NpgsqlDataRdr.IsClosed Then NpgsqlDataRdr.Close()
        If NpgsqlConn.State <> ConnectionState.Open Then NpgsqlConn.Open()

        NpgsqlCmd.Connection = NpgsqlConn
        NpgsqlCmd.CommandText = strSQL
        NpgsqlDataRdr = NpgsqlCmd.ExecuteReader()

        Return 0
    End Function

    ''' <summary>
    ''' Reads the patient's name, zip code and address into the strORCAPatient fields. Returns 0
    ''' when the patient is found, -1 when not (the fields are then empty).
    ''' </summary>
    Function ORCA_Get_PatientData(ByVal strPtnum As String) As Integer
        strORCAPatientName = ""
        strORCAPatientHomeZip = ""
        strORCAPatientHomeAdd = ""
        strORCAPatientHomeAdd2 = ""

        If NpgsqlConn.State <> ConnectionState.Open Then NpgsqlConn.Open()
        Using objCmd As New NpgsqlCommand("SELECT tbl_ptinf.name, tbl_ptinf.home_post, tbl_ptinf.home_adrs, tbl_ptinf.home_banti" &
                                          " FROM tbl_ptnum INNER JOIN tbl_ptinf ON (tbl_ptnum.hospnum = tbl_ptinf.hospnum) AND (tbl_ptnum.ptid = tbl_ptinf.ptid)" &
                                          " WHERE tbl_ptnum.ptnum = @ptnum", NpgsqlConn)
            objCmd.Parameters.AddWithValue("ptnum", strPtnum)
            Using objRdr As NpgsqlDataReader = objCmd.ExecuteReader()
                If Not objRdr.Read() Then Return -1
                strORCAPatientName = objRdr("name").ToString.Trim
                strORCAPatientHomeZip = objRdr("home_post").ToString.Trim
                strORCAPatientHomeAdd = objRdr("home_adrs").ToString.Trim
                strORCAPatientHomeAdd2 = objRdr("home_banti").ToString.Trim
            End Using
        End Using

        Return 0
    End Function

    ''' <summary>An ORCA date (yyyymmdd) as a short era date such as R08.12.15; "" for an empty date.</summary>
    Function Convert_ORCADate_Wareki2(ByVal strDay As String) As String
        Dim datDay As Date
        If Not Date.TryParseExact(strDay, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, datDay) Then Return ""
        Return Convert_Date_Wareki(datDay, 6)
    End Function

    Function Convert_ORCADate_Wareki3(ByVal strDay As String, ByVal intType As Integer) As String
        Return Convert_ORCADate_Wareki2(strDay)
    End Function

End Module
