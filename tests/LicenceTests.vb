''' <summary>The licence check that frmMain_Load runs first: the trial and the password.</summary>
Public Class LicenceTests

    ''' <summary>
    ''' Shows the dialog as frmMain_Load does, with the first start day strFirstDay (Nothing: none
    ''' yet), and answers it; the day that was kept is put back after.
    ''' </summary>
    Private Shared Sub Show_KaniPass(ByVal strFirstDay As String, ByVal objAnswer As Action(Of frmKaniPass))
        UI.Run(Sub()
                   Main_Window()
                   Dim ret As New System.Text.StringBuilder(256)
                   ' Keeps the day stored now so the Finally block can restore it; a missing key
                   ' reads back as empty.
                   GetPrivateProfileString("KaniPass", "FirstDay", "", ret, 256, Get_IniFile())
                   ' A Nothing strFirstDay deletes the key, which frmKaniPass_Load treats as a
                   ' first start.
                   WritePrivateProfileString("KaniPass", "FirstDay", strFirstDay, Get_IniFile())
                   Try
                       ' Registered before ShowDialog, which blocks until the form closes, so
                       ' objAnswer must end by closing the form itself or through one of its
                       ' buttons.
                       Answer("試用版", Sub(f) objAnswer(CType(f, frmKaniPass)))
                       Using objKani As New frmKaniPass
                           objKani.ShowDialog()
                       End Using
                   Finally
                       ' Writing back an empty value leaves an empty key, which the load also
                       ' reads as a first start.
                       WritePrivateProfileString("KaniPass", "FirstDay", ret.ToString, Get_IniFile())
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStart_GivesTrialWith21DaysLeft()
        ' The expected 21 is the value of intFreeDay at this point.
        Dim strShown As String = ""
        Dim blnTrial As Boolean
        Show_KaniPass(Nothing, Sub(f)
                                   strShown = f.lblTrial.Text
                                   blnTrial = f.cmdTrial.Enabled
                                   ' Closes the dialog with intUserComplet set to 0, which lets
                                   ' ShowDialog return.
                                   f.cmdTrial.PerformClick()
                               End Sub)
        Assert.Equal("試用期間の残りは 21 日です。", strShown)
        Assert.True(blnTrial)
        Assert.Equal(0, intUserComplet)
    End Sub

    <Fact>
    Public Sub TrialOver_DisablesTrialAndClosingEnds()
        Dim blnTrial As Boolean = True
        ' 21 days ago leaves 21 - 21 = 0 days; -1 puts the first day tomorrow, which the load
        ' treats as none left.
        For Each intDays As Integer In {21, -1}
            Show_KaniPass(Date.Today.AddDays(-intDays).ToString("yyyyMMdd"), Sub(f)
                                                                                  blnTrial = blnTrial And f.cmdTrial.Enabled
                                                                                  ' Closing without the trial button leaves the -1 the
                                                                                  ' load set.
                                                                                  f.Close()
                                                                              End Sub)
            Assert.False(blnTrial)
            Assert.Equal(-1, intUserComplet)
        Next
    End Sub

    <Fact>
    Public Sub Password_IsRefusedAndChangesNothing()
        Dim strShown As String = ""
        Dim intBefore As Integer
        ' Today as the first day keeps the trial open, so only the password path is tested.
        Show_KaniPass(Date.Today.ToString("yyyyMMdd"), Sub(f)
                                                            intBefore = intUserComplet
                                                            ' Catches the refusal box by its caption and closes
                                                            ' it so PerformClick can return.
                                                            Answer("登録", Sub(m)
                                                                             strShown = m.Text
                                                                             m.Close()
                                                                         End Sub)
                                                            f.txtPassword.Text = "DG5PW-0000-0000"
                                                            f.cmdRegister.PerformClick()
                                                            Assert.Equal(intBefore, intUserComplet)
                                                            ' cmdEnd closes without the trial, so -1 remains.
                                                            f.cmdEnd.PerformClick()
                                                        End Sub)
        Assert.Equal("登録", strShown)
        Assert.Equal(-1, intUserComplet)
    End Sub

End Class
