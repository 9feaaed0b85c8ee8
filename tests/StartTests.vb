''' <summary>
''' Checks start-up twice, each time after closing the main window so that `Main_Window` runs the
''' whole start again. Without an INI file, the window opens in trial mode with the current month as
''' its period, saves the port that `Main_Window` enters and holds an open database connection. With
''' the port set to 1, where the test expects no connection, the start shows an error window yet
''' still opens the main window.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsTrialThenMainWindowConnected()
        UI.Run(Sub()
                   Main_Window().Close()
                   System.IO.File.Delete(Get_IniFile())
                   Dim objMain As frmMain = Main_Window()
                   ' The port is cleared before reloading, proving that the first start saved it
                   ' to the INI file.
                   strORCAPort = ""
                   Get_Sys_ORCA2()

                   Assert.EndsWith(" - 試用中", objMain.Text)
                   Assert.Equal(0, intUserComplet)
                   Assert.Equal(New Date(Date.Today.Year, Date.Today.Month, 1), objMain.txtSDay1.Value)
                   Assert.Equal(New Date(Date.Today.Year, Date.Today.Month, Date.DaysInMonth(Date.Today.Year, Date.Today.Month)), objMain.txtSDay2.Value)
                   Assert.Equal(ORCA_Port, strORCAPort)
                   Assert.Equal(ConnectionState.Open, NpgsqlConn.State)
                   Assert.Equal("U3", strUserZipCell)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_WithoutTheDatabaseShowsTheErrorAndOpens()
        UI.Run(Sub()
                   Dim strShown As String = ""
                   Main_Window().Close()
                   ' The `Finally` block writes the real port back and closes the window, so the
                   ' next test starts cleanly.
                   WritePrivateProfileString("ORCA", "Port", "1", Get_IniFile())
                   Try
                       Answer("エラー", Sub(f)
                                         strShown = f.Text
                                         f.Close()
                                     End Sub)
                       Assert.True(Main_Window().Visible)
                       Assert.Equal("エラー", strShown)
                       Assert.NotEqual(ConnectionState.Open, NpgsqlConn.State)
                   Finally
                       WritePrivateProfileString("ORCA", "Port", ORCA_Port, Get_IniFile())
                       Main_Window().Close()
                   End Try
               End Sub)
    End Sub

End Class
