''' <summary>
''' Collects a password from the user, either to create a password store or to change the existing
''' one, choosing the mode from the shared gsAction value when the form loads. Loading copies that
''' mode into sAction; in change mode it also reads the admin row and decrypts its password into
''' sOldPassword. The OK handler then checks the text boxes against these values. Results leave
''' through shared module state: gsPwd is set on success, and gIsCancelled is set only by Cancel.
''' </summary>
Public Class frm_Settings
    Dim sAction As String
    Dim sOldPassword As String
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only the Cancel path sets this shared flag; the OK path leaves it as it was.
        gIsCancelled = True
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Any runtime error jumps to proc_err and is reported through LogErr instead of being
        ' raised.
        On Error GoTo proc_err

        ' Create mode only checks the two new-password boxes and hands the value to gsPwd; nothing
        ' is written to the database here. With any mode other than f or e, OK does nothing.
        If sAction = "f" Then
            'make new db
            If txtPasswordNew.Text = "" Then
                MessageBox.Show("Please, enter password.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If txtPasswordNew.Text <> txtPasswordNew1.Text Then
                MessageBox.Show("Password mismatch.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPasswordNew1.Focus()
                Exit Sub
            End If

            gsPwd = txtPasswordNew.Text
            Me.Close()
        ElseIf sAction = "e" Then
            'change old with new
            If txtPasswordOld.Text <> sOldPassword Then
                MessageBox.Show("Old password mismatch.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPasswordOld.Focus()
                Exit Sub
            End If
            If txtPasswordNew.Text = "" Then
                MessageBox.Show("Please, enter password.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If txtPasswordNew.Text <> txtPasswordNew1.Text Then
                MessageBox.Show("Password mismatch.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPasswordNew1.Focus()
                Exit Sub
            End If

            gsPwd = txtPasswordNew.Text
            ' Both columns of the row with id 0 are rewritten from gsPwd and gsEncKey, which are
            ' passed to Crypto.Encrypt in opposite orders. Single quotes in the encrypted text are
            ' doubled so each value stays inside its SQL string literal.
            DBUpdate("UPDATE tbl_admin SET [username]='" & Replace(Crypto.Encrypt(gsEncKey, gsPwd), "'", "''") & "', [password]='" & Replace(Crypto.Encrypt(gsPwd, gsEncKey), "'", "''") & "' WHERE(id=0)")
            MessageBox.Show("Password changed successfully.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

        Exit Sub

proc_err:
        LogErr(Me.Name, "btnOK_Click", Err.Description, Err.Number)
    End Sub

    Private Sub frm_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo proc_err

        AdjustFormSize()
        ' The mode is copied once at load, so changing gsAction later does not affect this open
        ' form.
        sAction = gsAction

        If sAction = "f" Then
            'add new password
            lblSubTitle.Text = "Enter a new password to create password database."
            lblPasswordOld.Enabled = False
            txtPasswordOld.Enabled = False
        ElseIf sAction = "e" Then
            'change password
            lblSubTitle.Text = "Enter old and new password to change database password"
            lblPasswordOld.Enabled = True
            txtPasswordOld.Enabled = True

            Dim rdData As OleDb.OleDbDataReader
            rdData = DBQuery("SELECT * FROM tbl_admin WHERE(id=0)")
            rdData.Read()
            ' Reads only the first row returned. The decrypted value is what the old-password box
            ' must match in btnOK_Click.
            sOldPassword = Crypto.Decrypt(rdData("password"), gsEncKey)
            rdData.Close()


        End If

        ' Cleared after the mode branch, so every mode opens with empty boxes.
        txtPasswordOld.Text = ""
        txtPasswordNew.Text = ""
        txtPasswordNew1.Text = ""

        Exit Sub
proc_err:
        LogErr(Me.Name, "frm_Settings_Load", Err.Description, Err.Number)
    End Sub

    Private Sub AdjustFormSize()
        ' Makes the form end 55 pixels below the confirmation box; for example, Top 120 and Height
        ' 20 give a height of 195.
        Me.Height = txtPasswordNew1.Top + txtPasswordNew1.Height + 25 + 30
    End Sub

    Private Sub txtPasswordOld_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasswordOld.GotFocus
        ' Selecting on focus means a retry after a failed check, which moves focus here or to the
        ' confirmation box, overwrites the entry rather than appending to it.
        txtPasswordOld.SelectAll()
    End Sub

    Private Sub txtPasswordNew_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasswordNew.GotFocus
        txtPasswordNew.SelectAll()
    End Sub

    Private Sub txtPasswordNew1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasswordNew1.GotFocus
        txtPasswordNew1.SelectAll()
    End Sub
End Class
