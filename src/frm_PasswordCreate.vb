''' <summary>
''' Provides one form for creating or editing a password entry or a note, with the mode taken from
''' gsGroup ("p" or "n") and gsAction ("c" or not) when it loads. LoadGroup fills the group combo
''' with decrypted group names. In edit mode, LoadData fills the text boxes and the load handler
''' then resets their colour to black. Any later typing turns a box blue. btnCreate_Click encrypts
''' the field values and builds an INSERT, or an UPDATE that always writes group and title but
''' writes the other columns only from blue boxes, then sets gIsChanged.
''' </summary>
Public Class frm_PasswordCreate

    ''' <summary>
    ''' Copied from gsGroup on load: "p" selects tbl_password, "n" selects tbl_note and disables the
    ''' login fields.
    ''' </summary>
    Private sGroup As String
    ''' <summary>
    ''' Copied from gsAction on load: "c" means create and "e" means update; any other value loads
    ''' the form as edit but makes the button do nothing.
    ''' </summary>
    Private sAction As String
    ''' <summary>
    ''' Id given to the next inserted row; it is raised by one after each insert, so repeated
    ''' creates in one session get 7, 8, 9 when it starts at 7.
    ''' </summary>
    Private lngMaxID As Long
    Private lngID As Long  ' ID of password/note

    ''' <summary>
    ''' Rebuilds the combo from scratch so it can be called again after groups are edited without
    ''' leaving duplicate entries.
    ''' </summary>
    Public Sub LoadGroup()
        Dim iGroup As Integer
        On Error GoTo ErrorHandler
        Dim rs As OleDb.OleDbDataReader

        cboSubGroup.Items.Clear()

        ' The first entry carries ID -1, and that value is stored as group_id for rows without a
        ' group.
        cboSubGroup.Items.Add(New MyItem("(Ungrouped)", -1))

        ' cat_id 0 holds password groups and 1 holds note groups; if sGroup is neither, iGroup
        ' keeps its default of 0.
        If sGroup = "p" Then
            iGroup = 0   ' Password
        ElseIf sGroup = "n" Then
            iGroup = 1   ' Note
        End If

        rs = DBQuery("SELECT * FROM tbl_group WHERE(cat_id=" & iGroup & ")")

        Do While rs.Read
            ' Group names are stored encrypted, so each one is decrypted with gsEncKey before
            ' display while the row id is kept as the item ID.
            cboSubGroup.Items.Add(New MyItem(Crypto.Decrypt(rs("group_name"), gsEncKey), rs("id")))
        Loop
        rs.Close()

        ' Index 0 is always "(Ungrouped)" because it is added before the query rows.
        cboSubGroup.SelectedIndex = 0  ' Select ungrouped

        Exit Sub

ErrorHandler:
        LogErr(Name, "LoadGroup", Err.Description, Err.Number)
    End Sub

    Private Sub frm_PasswordCreate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        sGroup = gsGroup
        sAction = gsAction

        LoadGroup()

        ' LoadGroup runs first so that LoadData can select the record's group in a filled combo.
        If sAction = "c" Then  ' Create Password/Note

            If sGroup = "p" Then
                Me.Text = "Password - Create"
                lngMaxID = GetMaxID("tbl_password")
            ElseIf sGroup = "n" Then
                Me.Text = "Note - Create"
                lngMaxID = GetMaxID("tbl_note")
            End If

            btnCreate.Text = "C&reate"

            ' Blanks the boxes before the user starts typing, so the form opens with empty fields
            ' for a new entry.
            ClearTextBox()
            txtTitle.Focus()

        Else  ' Edit Password/Note

            If sGroup = "p" Then
                Me.Text = "Password - Edit"
            ElseIf sGroup = "n" Then
                Me.Text = "Note - Edit"
            End If

            btnCreate.Text = "&Update"

            ' Copies the caller's record id into the form, where it is later used in the UPDATE's
            ' WHERE clause.
            lngID = glngID

            LoadData(lngID)

            ' Filling the boxes in LoadData fires TextChanged and turns them blue, so they are
            ' reset to black here; only later edits then mark a field for the UPDATE.
            txtTitle.ForeColor = Color.Black
            txtURLEmail.ForeColor = Color.Black
            txtUserName.ForeColor = Color.Black
            txtPassword.ForeColor = Color.Black
            txtNote.ForeColor = Color.Black

        End If

        ' Note rows have no url, username or password columns, so those controls are disabled for
        ' notes.
        If sGroup = "p" Then
            lblURLEmail.Enabled = True
            txtURLEmail.Enabled = True
            lblUsername.Enabled = True
            txtUserName.Enabled = True
            lblPassword.Enabled = True
            txtPassword.Enabled = True
            btnPasswordShow.Enabled = True
        ElseIf sGroup = "n" Then
            lblURLEmail.Enabled = False
            txtURLEmail.Enabled = False
            lblUsername.Enabled = False
            txtUserName.Enabled = False
            lblPassword.Enabled = False
            txtPassword.Enabled = False
            btnPasswordShow.Enabled = False
        End If

        Exit Sub

ErrorHandler:
        LogErr(Name, "frm_PasswordCreate_Load", Err.Description, Err.Number)
    End Sub

    Private Sub LoadData(ByVal lngID As Integer)
        On Error GoTo ErrorHandler

        Dim rs As OleDb.OleDbDataReader

        ' Empties the boxes first, so a missing record leaves them blank rather than holding stale
        ' values.
        ClearTextBox()

        If sGroup = "p" Then
            rs = DBQuery("SELECT * FROM tbl_password WHERE(id=" & lngID & ")")
        Else
            rs = DBQuery("SELECT * FROM tbl_note WHERE(id=" & lngID & ")")
        End If

        ' When no row matches, the boxes stay empty and the combo keeps "(Ungrouped)".
        If rs.Read = False Then
            MessageBox.Show("No record found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            rs.Close()
            Exit Sub
        End If

        ' Hands the stored group_id to SelectCboItemByID so the combo shows the record's group.
        SelectCboItemByID(cboSubGroup, rs("group_id"))
        txtTitle.Text = Crypto.Decrypt(rs("title"), gsEncKey)

        ' The login columns are read only for passwords, because tbl_note is queried without them.
        If sGroup = "p" Then
            txtURLEmail.Text = Crypto.Decrypt(rs("url"), gsEncKey)
            txtUserName.Text = Crypto.Decrypt(rs("username"), gsEncKey)
            txtPassword.Text = Crypto.Decrypt(rs("password"), gsEncKey)
        End If

        txtNote.Text = Crypto.Decrypt(rs("note"), gsEncKey)

        rs.Close()

        Exit Sub

ErrorHandler:
        ' The reader may be Nothing if DBQuery itself failed, so it is closed only when it exists.
        If Not rs Is Nothing Then rs.Close()
        LogErr(Name, "LoadData", Err.Description, Err.Number)
    End Sub

    Private Sub ClearTextBox()
        txtTitle.Text = ""
        txtURLEmail.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        On Error GoTo ErrorHandler

        If txtTitle.Text = "" Then
            MessageBox.Show("Invalid 'Title'.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtTitle.Focus()
            Exit Sub
        End If

        ' Notes need only a title, while password entries also require a password.
        If sGroup = "p" And txtPassword.Text = "" Then  ' Password
            MessageBox.Show("Invalid 'Password'.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPassword.Focus()
            Exit Sub
        End If

        If sAction = "c" Then
            If sGroup = "p" Then
                ' Password
                DBUpdate("INSERT INTO tbl_password(" & _
                        "[id], " & _
                        "[group_id], " & _
                        "[title], " & _
                        "[url], " & _
                        "[username], " & _
                        "[password], " & _
                        "[note]) VALUES(" & lngMaxID & ", " & _
                        cboSubGroup.SelectedItem.MyItemID & ", '" & _
                        Crypto.Encrypt(txtTitle.Text, gsEncKey) & "', '" & _
                        Crypto.Encrypt(txtURLEmail.Text, gsEncKey) & "', '" & _
                        Crypto.Encrypt(txtUserName.Text, gsEncKey) & "', '" & _
                        Crypto.Encrypt(txtPassword.Text, gsEncKey) & "', '" & _
                        Crypto.Encrypt(txtNote.Text, gsEncKey) & "')")
            ElseIf sGroup = "n" Then
                ' Note
                DBUpdate("INSERT INTO tbl_note(" & _
                        "[id], " & _
                        "[group_id], " & _
                        "[title], " & _
                        "[note]) VALUES(" & lngMaxID & ", " & _
                        cboSubGroup.SelectedItem.MyItemID & ", '" & _
                        Crypto.Encrypt(txtTitle.Text, gsEncKey) & "', '" & _
                        Crypto.Encrypt(txtNote.Text, gsEncKey) & "')")
            End If

            ' Advances the id so the next create in this open form does not reuse it.
            lngMaxID = lngMaxID + 1

            ' Tells the calling code that stored data changed.
            gIsChanged = True

            ' The form stays open after a create and is cleared here so another entry can be added
            ' straight away.
            txtTitle.Text = ""
            txtURLEmail.Text = ""
            txtUserName.Text = ""
            txtPassword.Text = ""
            txtNote.Text = ""

            txtTitle.Focus()

        ElseIf sAction = "e" Then

            Dim sSet As String

            ' Group and title are always written, so even an UPDATE with no blue fields has a
            ' valid SET list.
            sSet = "[group_id]=" & cboSubGroup.SelectedItem.MyItemID  ' Group ID

            ' Title
            sSet = sSet & ", [title]='" & Crypto.Encrypt(txtTitle.Text, gsEncKey) & "'"

            If sGroup = "p" Then
                ' URL/E-mail
                If txtURLEmail.ForeColor = Color.Blue Then
                    sSet = sSet & ", [url]='" & Crypto.Encrypt(txtURLEmail.Text, gsEncKey) & "'"
                End If

                ' Username
                If txtUserName.ForeColor = Color.Blue Then
                    sSet = sSet & ", [username]='" & Crypto.Encrypt(txtUserName.Text, gsEncKey) & "'"
                End If

                ' Password
                If txtPassword.ForeColor = Color.Blue Then
                    sSet = sSet & ", [password]='" & Crypto.Encrypt(txtPassword.Text, gsEncKey) & "'"
                End If
            End If

            ' Note
            If txtNote.ForeColor = Color.Blue Then
                sSet = sSet & ", [note]='" & Crypto.Encrypt(txtNote.Text, gsEncKey) & "'"
            End If

            If sGroup = "p" Then
                DBUpdate("UPDATE tbl_password SET " & sSet & " WHERE(id=" & lngID & ")")
            Else
                DBUpdate("UPDATE tbl_note SET " & sSet & " WHERE(id=" & lngID & ")")
            End If

            gIsChanged = True

            ' Edit mode closes after one update, while create mode stays open.
            Me.Close()

        End If

        Exit Sub

ErrorHandler:
        LogErr(Name, "btnCreate_Click", Err.Description, Err.Number)
    End Sub

    Private Sub btnPasswordShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasswordShow.Click
        ' Switches the password box between masked and plain text.
        If txtPassword.UseSystemPasswordChar = True Then
            txtPassword.UseSystemPasswordChar = False
        Else
            txtPassword.UseSystemPasswordChar = True
        End If
    End Sub

    Private Sub txtTitle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.GotFocus
        ' Selecting all text on focus lets a typed value replace the old one in a single step.
        txtTitle.SelectAll()
    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        ' Blue marks this box as edited, which btnCreate_Click reads as the signal to include it.
        txtTitle.ForeColor = Color.Blue
    End Sub

    Private Sub txtURLEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURLEmail.GotFocus
        txtURLEmail.SelectAll()
    End Sub

    Private Sub txtURLEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURLEmail.TextChanged
        txtURLEmail.ForeColor = Color.Blue
    End Sub

    Private Sub txtUserName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.GotFocus
        txtUserName.SelectAll()
    End Sub

    Private Sub txtUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged
        txtUserName.ForeColor = Color.Blue
    End Sub

    Private Sub txtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.GotFocus
        ' Same select-on-focus behaviour as the title box.
        txtPassword.SelectAll()
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        ' Only a blue password box makes an edit write a new password.
        txtPassword.ForeColor = Color.Blue
    End Sub

    Private Sub txtNote_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.GotFocus
        txtNote.SelectAll()
    End Sub

    Private Sub txtNote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.TextChanged
        ' The note is written on update only when this box has turned blue.
        txtNote.ForeColor = Color.Blue
    End Sub

    Private Sub btnGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroup.Click
        ' Cleared before the dialog opens, so the combo is rebuilt only when gIsChanged is True
        ' after the dialog closes.
        gIsChanged = False

        frm_group.ShowDialog()

        If gIsChanged = True Then LoadGroup()
    End Sub

End Class
