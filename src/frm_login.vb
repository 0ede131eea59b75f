Public Class frm_login

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Tells the caller the dialog closed without a login.
        gIsCancelled = True
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sKey As String = ""
        Dim rdData As OleDb.OleDbDataReader

        ' Row id=0 holds the key encrypted with the password in [username] and the password
        ' encrypted with the key in [password] (frmMain_Load, frm_Settings).
        rdData = DBQuery("SELECT * FROM tbl_admin WHERE(id=0)")
        rdData.Read()
        Try
            sKey = Crypto.Decrypt(rdData("username"), txtPassword.Text)
            If Crypto.Decrypt(rdData("password"), sKey) <> txtPassword.Text Then sKey = ""
        Catch ex As Security.Cryptography.CryptographicException
            ' A wrong password cannot decrypt the key.
            sKey = ""
        End Try
        rdData.Close()

        If sKey = "" Then
            MessageBox.Show("Invalid password.", "Login", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPassword.Focus()
            txtPassword.SelectAll()
            Exit Sub
        End If

        gsEncKey = sKey
        gsPwd = txtPassword.Text
        Me.Close()
    End Sub

    Private Sub frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The dialog is shown again after a restore, so no earlier input is kept.
        txtPassword.Text = ""
        Me.ActiveControl = txtPassword
    End Sub

End Class
