''' <summary>
''' The program's licence check, run by frmMain_Load before anything else. It sets intUserComplet:
''' -1 ends the program, 0 runs it as a trial. The trial runs for intFreeDay days from the first
''' start, whose day is kept in the INI file. The password check is a stand-in: the maker's
''' password scheme can't be had here, so every password is refused and nothing is registered.
''' </summary>
Public Class frmKaniPass

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        Me.Close()
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        MessageBox.Show("パスワードが正しくありません。", "登録", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub cmdTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrial.Click
        intUserComplet = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the days of the trial that are left and disables the trial when none are. A first
    ''' start day that can't be read, or lies ahead, leaves none.
    ''' </summary>
    Private Sub frmKaniPass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ret As New System.Text.StringBuilder(256)
        Dim strIniFile As String = Get_IniFile()
        Dim datFirst As Date
        Dim intLeft As Integer = 0

        Me.Icon = frmMain.Icon
        intUserComplet = -1

        GetPrivateProfileString("KaniPass", "FirstDay", "", ret, 256, strIniFile)
        If ret.Length = 0 Then
            WritePrivateProfileString("KaniPass", "FirstDay", Date.Today.ToString("yyyyMMdd"), strIniFile)
            intLeft = intFreeDay
        ElseIf Date.TryParseExact(ret.ToString, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, datFirst) AndAlso datFirst <= Date.Today Then
            intLeft = Math.Max(0, intFreeDay - (Date.Today - datFirst).Days)
        End If

        lblTrial.Text = "試用期間の残りは " & intLeft & " 日です。"
        cmdTrial.Enabled = intLeft > 0
        lblMemberHP.Text = strMemberHP
    End Sub

End Class
