''' <summary>
''' Dialog for the connection to the ORCA database: saves the settings to the INI file and to
''' basORCA's fields, or closes without saving.
''' </summary>
Public Class frmORCASetting2_2

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        strORCAIPAddress = txtIPAddress.Text
        strORCAPort = txtPort.Text
        strORCADBName = txtDBName.Text
        strORCAUser = txtUser.Text
        strORCAPassword = txtPassword.Text

        Dim intReturn As Integer
        intReturn = Put_Sys_ORCA2()
        Me.Close()
    End Sub

    Private Sub frmORCASetting2_2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = frmMain.Icon

        txtIPAddress.Text = strORCAIPAddress
        txtPort.Text = strORCAPort
        txtDBName.Text = strORCADBName
        txtUser.Text = strORCAUser
        txtPassword.Text = strORCAPassword
    End Sub

End Class
