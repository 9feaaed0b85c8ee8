''' <summary>The menu jobs: options, ORCA settings, version, manual and exit.</summary>
Public Class SettingsTests

    <Fact>
    Public Sub Options_SaveToIniOrCancel()
        ' The INI file is copied aside before any change. The `Finally` block copies it back and
        ' reloads the settings, so later tests see the original values.
        Dim strIni As String = Get_IniFile()
        Dim strKeep As String = strIni & ".keep"
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()
                   System.IO.File.Copy(strIni, strKeep, True)
                   Try
                       ' Cancel must not write, so reloading still gives the empty user name the
                       ' test starts from.
                       Get_Sys()
                       Answer("オプション", Sub(f)
                                           With CType(f, frmOption)
                                               .txtName.Text = "取消"
                                               .cmdCancel.PerformClick()
                                           End With
                                       End Sub)
                       objMain.mnuToolOption.PerformClick()
                       Get_Sys()
                       Assert.Equal("", strUserName)

                       ' Save writes to the INI file. The name is cleared before reloading, which
                       ' proves the value comes from the file. An empty phone cell reads back
                       ' empty, but an empty second request cell reads back as E38.
                       Answer("オプション", Sub(f)
                                           With CType(f, frmOption)
                                               .txtName.Text = "テスト医院"
                                               .txtTelCell.Text = ""
                                               .txtCellSeikyu2.Text = ""
                                               .cmdSave.PerformClick()
                                           End With
                                       End Sub)
                       objMain.mnuToolOption.PerformClick()
                       strUserName = ""
                       Get_Sys()
                       Assert.Equal({"テスト医院", "", "E38", "U3"}, {strUserName, strUserTelCell, strTokusokuSeikyuCell(2), strUserZipCell})

                       ' With no INI file, loading falls back to its defaults: an empty name, U8,
                       ' E38 and AB50.
                       System.IO.File.Delete(strIni)
                       Get_Sys()
                       Assert.Equal({"", "U8", "E38", "AB50"}, {strUserName, strUserTelCell, strTokusokuSeikyuCell(2), strTokusokuGTCell})
                   Finally
                       System.IO.File.Copy(strKeep, strIni, True)
                       Get_Sys()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OrcaSettings_SaveToIniOrCancel()
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()
                   Dim strShown As String = ""
                   ' The dialog opens with the current connection, captured before Cancel. Cancel
                   ' leaves the saved database name as "orca".
                   Try
                       Answer("ORCA設定", Sub(f)
                                            With CType(f, frmORCASetting2_2)
                                                strShown = .txtIPAddress.Text & ":" & .txtPort.Text & "/" & .txtDBName.Text
                                                .txtDBName.Text = "取消"
                                                .cmdCancel.PerformClick()
                                            End With
                                        End Sub)
                       objMain.mnuToolORCA.PerformClick()
                       Assert.Equal("127.0.0.1:" & ORCA_Port & "/orca", strShown)
                       Get_Sys_ORCA2()
                       Assert.Equal("orca", strORCADBName)

                       ' The password contains a semicolon, which also separates connection-string
                       ' parts. Parsing the built string must still return "p;w" as the whole
                       ' password, along with the saved host, port, database and user.
                       Answer("ORCA設定", Sub(f)
                                            With CType(f, frmORCASetting2_2)
                                                .txtDBName.Text = "orca2"
                                                .txtPassword.Text = "p;w"
                                                .cmdSave.PerformClick()
                                            End With
                                        End Sub)
                       objMain.mnuToolORCA.PerformClick()
                       strORCADBName = ""
                       Get_Sys_ORCA2()
                       Dim objBuilder As New Npgsql.NpgsqlConnectionStringBuilder(Create_Connection_Npgsql2())
                       Assert.Equal({"127.0.0.1", ORCA_Port, "orca2", "orca", "p;w"},
                                    {objBuilder.Host, objBuilder.Port.ToString, objBuilder.Database, objBuilder.Username, objBuilder.Password})
                   Finally
                       ' Restores the settings that `Main_Window` entered on first start, so later
                       ' tests connect as before.
                       strORCADBName = "orca"
                       strORCAPassword = "orca"
                       Put_Sys_ORCA2()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Version_ShowsNameAndVersion()
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()
                   Dim strShown As String = ""
                   Answer("バージョン情報", Sub(f)
                                             With CType(f, frmAbout2)
                                                 strShown = .lblTitle.Text & " " & .lblVersion.Text
                                                 .cmdOK.PerformClick()
                                             End With
                                         End Sub)
                   objMain.mnuHelpAbout.PerformClick()
                   ' The About dialog shows the title and the version label joined by a space.
                   Assert.Equal("ORCA 未収督促 バージョン 1.0.0.0", strShown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ManualAndExit_MenuOpensAndFollowsThePdfAndBothExitsClose()
        ' The manual menu item is enabled only when this PDF exists as the main window opens.
        Dim strPdf As String = Get_AppPath() & "/manual.pdf"
        UI.Run(Sub()
                   Dim objMain As frmMain = Main_Window()
                   Assert.True(objMain.mnuHelpManual.Enabled)

                   ' The menu hands the manual to the desktop's opener: here one on PATH that notes what it is given.
                   Dim strOpener As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "opener")
                   Dim strPath As String = Environment.GetEnvironmentVariable("PATH")
                   System.IO.Directory.CreateDirectory(strOpener)
                   System.IO.File.Delete(strOpener & "/opened")
                   ' A shell script named `xdg-open`, placed first on PATH, receives the menu's
                   ' request. It writes its first argument to "new" and then renames that file to
                   ' "opened", so the polling loop never reads a half-written file.
                   System.IO.File.WriteAllText(strOpener & "/xdg-open", "#!/bin/sh" & vbLf & "cd """ & strOpener & """ && echo ""$1"" > new && mv new opened" & vbLf)
                   System.Diagnostics.Process.Start("chmod", "+x " & strOpener & "/xdg-open").WaitForExit()
                   Environment.SetEnvironmentVariable("PATH", strOpener & ":" & strPath)
                   Try
                       objMain.mnuHelpManual.PerformClick()
                       ' Polls for up to 100 × 100 ms, which is 10 seconds. PATH is restored in
                       ' `Finally` whether or not the script ran.
                       For i As Integer = 1 To 100
                           If System.IO.File.Exists(strOpener & "/opened") Then Exit For
                           System.Threading.Thread.Sleep(100)
                       Next
                   Finally
                       Environment.SetEnvironmentVariable("PATH", strPath)
                   End Try
                   Assert.Equal(strPdf, System.IO.File.ReadAllText(strOpener & "/opened").Trim)

                   ' With the PDF moved away, the end button disposes the window. `Main_Window`
                   ' then starts a new one, which finds no manual and disables the menu item. The
                   ' PDF is moved back afterwards.
                   System.IO.File.Move(strPdf, strPdf & ".keep")
                   Try
                       objMain.cmdEnd.PerformClick()
                       Assert.True(objMain.IsDisposed)
                       objMain = Main_Window()
                       Assert.False(objMain.mnuHelpManual.Enabled)
                   Finally
                       System.IO.File.Move(strPdf & ".keep", strPdf)
                   End Try

                   ' The File menu's exit closes and disposes the window, just as the end button
                   ' does.
                   objMain.mnuFileEnd.PerformClick()
                   Assert.True(objMain.IsDisposed)
               End Sub)
    End Sub

End Class
