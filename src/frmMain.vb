' Main window of the password book. On load it finds the database file beside the executable; if
' it is missing, it builds one from a template, asks for a master password, makes a fresh data key
' and stores both encrypted before asking the user to log in. After that, the two combo boxes
' drive every listing. cboGroup switches between passwords (index 0) and notes (index 1),
' cboSubGroup filters by group, and the rows are decrypted with gsEncKey into ListView1. Dialogs
' are steered through shared globals (gsAction, gsGroup, glngID, gIsChanged, gIsCancelled), which
' are set before each ShowDialog and read after it, and DBConnect plus a login must come before
' any list is loaded.
Imports System.Data.OleDb
Imports System.IO

Public Class frmMain

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing on close means a copied username or password does not stay on the clipboard
        ' once the program ends.
        Clipboard.Clear()
        ' The dialogs are disposed while this window still owns them; Mono fails to finalize them after it.
        With My.Forms
            .frm_login = Nothing
            .frm_Settings = Nothing
            .frm_PasswordCreate = Nothing
            .frm_group = Nothing
            .AboutBox1 = Nothing
            .Donation = Nothing
        End With
    End Sub

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Any runtime error below jumps to errLbl and is only logged, so the form stays open in
        ' whatever state it had reached.
        On Error GoTo errLbl
        Me.Text = "Password Book v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        lblVer.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' gsDBPath is shared with backup and restore, which copy or overwrite this same file.
        gsDBPath = Application.StartupPath & "\data.pdb"

        ' First run: with no database, the template db.t must exist, because the new database is a
        ' copy of it.
        If Not File.Exists(gsDBPath) Then
            'No database exist, create a new one  
            If Not File.Exists(Application.StartupPath & "\db.t") Then
                'Required file is missing
                MessageBox.Show("Required file is missing.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' The settings dialog is shown with gsAction set to "f"; if it ends with gIsCancelled
            ' set the program closes, otherwise the code below reads gsPwd as the chosen password.
            gsAction = "f"
            frm_Settings.ShowDialog()
            If gIsCancelled Then
                Me.Close()
                Return
            End If
            'Creating DB
            File.Copy(Application.StartupPath & "\db.t", gsDBPath)
            ' The new key goes into gsEncKey, which every Decrypt call in this form uses for
            ' titles, URLs, usernames, passwords, notes and group names.
            gsEncKey = GetRandomKey(16) 'Generate new encryption key
            ' The connection must be opened after the copy so it points at the new file. The admin
            ' row with id 0 then gets the data key encrypted under the password in [username] and
            ' the password encrypted under the data key in [password], taking Encrypt's argument
            ' order to match Decrypt's here (text first, key second).
            DBConnect()
            'Save the password & encryption key into database
            DBUpdate("UPDATE tbl_admin SET" & _
                            " [username]='" & Encrypt(gsEncKey, gsPwd) & "'," & _
                            " [password]='" & Encrypt(gsPwd, gsEncKey) & "'" & _
                            " WHERE(id=0)")
            MessageBox.Show("New password database has been created." & vbNewLine & vbNewLine & _
                            "Please, enter password to login.", "Password Book", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reset before the login dialog so that only that dialog's result decides whether the
            ' program closes.
            gIsCancelled = False

            frm_login.ShowDialog()
            If gIsCancelled Then
                Me.Close()
                Return
            End If

        Else
            ' An existing database skips setup: connect, then require a login, and close if it is
            ' cancelled.
            gIsCancelled = False
            DBConnect()
            frm_login.ShowDialog()
            If gIsCancelled Then
                Me.Close()
                Return
            End If
       
        End If

        ' If this changes the index, cboGroup_SelectedIndexChanged already sets up the columns and
        ' calls LoadGroup; the explicit call covers the case where the index was already 0 and no
        ' change event fires.
        cboGroup.SelectedIndex = 0
        LoadGroup()
        Exit Sub

errLbl:
        ' Errors are written through LogErr with the form name and routine, and loading stops at
        ' that point.
        LogErr(Me.Name, "frmMain_Load", Err.Description, Err.Number)
    End Sub

    ''' <summary>
    ''' Rebuilds the sub-group list for the current mode. The two fixed entries carry ids -2 for
    ''' (All) and -1 for (Ungrouped), followed by the stored groups whose cat_id matches the mode.
    ''' </summary>
    Public Sub LoadGroup()
        On Error GoTo errLbl
        Dim intCatId As Integer
        Dim rs As OleDbDataReader

        cboSubGroup.Items.Clear()
        cboSubGroup.Items.Add(New MyItem("(All)", -2))
        cboSubGroup.Items.Add(New MyItem("(Ungrouped)", -1))

        ' cat_id 0 holds password groups and 1 holds note groups; any other index leaves intCatId
        ' at 0.
        If cboGroup.SelectedIndex = 0 Then
            intCatId = 0
        ElseIf cboGroup.SelectedIndex = 1 Then
            intCatId = 1
        End If

        rs = DBQuery("SELECT * FROM tbl_group WHERE(cat_id=" & intCatId & ")")
        Do While rs.Read()
            ' Group names are stored encrypted, so each one is decrypted before display, and the
            ' row id is kept in the item for filtering.
            cboSubGroup.Items.Add(New MyItem(Decrypt(rs("group_name"), gsEncKey), rs("id")))
        Loop
        rs.Close()
        ' Items.Clear reset the selection to -1, so selecting index 0 always raises
        ' cboSubGroup_SelectedIndexChanged, which reloads the list under the (All) filter.
        cboSubGroup.SelectedIndex = 0
        Exit Sub
errLbl:
        LogErr(Me.Name, "LoadGroup", Err.Description, Err.Number)
    End Sub

    ''' <summary>
    ''' Fills ListView1 with password rows for the chosen sub-group.
    ''' </summary>
    Public Sub LoadPassword()
        On Error GoTo errLbl
        Dim rs As OleDbDataReader
        Dim itmX As ListViewItem

        If cboSubGroup.SelectedIndex = 0 Then
            rs = DBQuery("SELECT * FROM tbl_password")
        Else
            ' Any entry other than (All) filters by its id: a group with id 5 gives
            ' WHERE(group_id=5), and (Ungrouped) gives WHERE(group_id=-1).
            rs = DBQuery("SELECT * FROM tbl_password WHERE(group_id=" & cboSubGroup.SelectedItem.MyItemID & ")")
        End If

        ListView1.Items.Clear()
        Do While rs.Read()
            ' Each item holds, by position: 0 title, 1 URL, 2 username, 3 password, 4 note. Only
            ' the first two are columns, but ListView1_Click reads positions 2 to 4, so this order
            ' must stay.
            itmX = ListView1.Items.Add(Decrypt(rs("title"), gsEncKey))
            ' Tag keeps the database row id, which edit and delete read into glngID.
            itmX.Tag = rs("id")
            itmX.ImageKey = "key.png"
            itmX.SubItems.Add(Decrypt(rs("url"), gsEncKey))
            itmX.SubItems.Add(Decrypt(rs("username"), gsEncKey))
            itmX.SubItems.Add(Decrypt(rs("password"), gsEncKey))
            itmX.SubItems.Add(Decrypt(rs("note"), gsEncKey))
        Loop
        rs.Close()

        txtUserName.Text = ""
        txtPassword.Text = ""
        txtNote.Text = ""
        ' Shows the total, which ListView1_SelectedIndexChanged later replaces with a position.
        lblRecCount.Text = ListView1.Items.Count & " Records"
        Exit Sub
errLbl:
        LogErr(Me.Name, "LoadPassword", Err.Description, Err.Number)

    End Sub

    ''' <summary>
    ''' Same flow as LoadPassword but for notes, with each item holding the title at position 0 and
    ''' the note text at position 1.
    ''' </summary>
    Public Sub LoadNote()
        On Error GoTo errLbl
        Dim rs As OleDbDataReader
        Dim itmX As ListViewItem

        If cboSubGroup.SelectedIndex = 0 Then
            rs = DBQuery("SELECT * FROM tbl_note")
        Else
            rs = DBQuery("SELECT * FROM tbl_note WHERE(group_id=" & cboSubGroup.SelectedItem.MyItemID & ")")
        End If

        ListView1.Items.Clear()
        Do While rs.Read()
            itmX = ListView1.Items.Add(Decrypt(rs("title"), gsEncKey))
            itmX.Tag = rs("id")
            itmX.ImageKey = "note.png"
            itmX.SubItems.Add(Decrypt(rs("note"), gsEncKey))
        Loop
        rs.Close()

        txtNote.Text = ""
        lblRecCount.Text = ListView1.Items.Count & " Records"
        Exit Sub
errLbl:
        LogErr(Me.Name, "LoadNote", Err.Description, Err.Number)

    End Sub

    ''' <summary>
    ''' Copies the selected row's hidden sub-items into the text boxes. A click that leaves nothing
    ''' selected makes SelectedItems(0) raise an error, which goes to errLbl and is logged.
    ''' </summary>
    Private Sub ListView1_Click(sender As Object, e As System.EventArgs) Handles ListView1.Click
        On Error GoTo errLbl
        If cboGroup.SelectedIndex = 0 Then
            txtUserName.Text = ListView1.SelectedItems(0).SubItems(2).Text
            txtPassword.Text = ListView1.SelectedItems(0).SubItems(3).Text
            txtNote.Text = ListView1.SelectedItems(0).SubItems(4).Text
            ' These buttons are enabled only here and disabled in notes mode, and the copy menu
            ' items check Enabled, so copying waits until a password row has been clicked.
            btnUserNameCopy.Enabled = True
            btnPasswordCopy.Enabled = True
            btnPasswordShow.Enabled = True
        Else
            txtNote.Text = ListView1.SelectedItems(0).SubItems(1).Text
        End If
        Exit Sub
errLbl:
        LogErr(Me.Name, "ListView1_Click", Err.Description, Err.Number)

    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As System.EventArgs) _
    Handles ListView1.DoubleClick
        btnEdit_Click(sender, e)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As System.EventArgs) _
    Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            ' The index is zero-based, so selecting the third of 10 items shows "3/10 Records".
            lblRecCount.Text = ListView1.SelectedIndices(0) + 1 & "/" & ListView1.Items.Count & " Records"
        End If
    End Sub

    Private Sub btnPasswordShow_Click(sender As System.Object, e As System.EventArgs) Handles btnPasswordShow.Click
        ' Toggles masking of the password box between dots and plain text.
        If txtPassword.UseSystemPasswordChar Then
            txtPassword.UseSystemPasswordChar = False
        Else
            txtPassword.UseSystemPasswordChar = True
        End If
    End Sub

    Private Sub btnPasswordCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnPasswordCopy.Click
        ' The clipboard is cleared before the new text is put on it.
        Clipboard.Clear()
        Clipboard.SetText(txtPassword.Text)
    End Sub

    Private Sub btnUserNameCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnUserNameCopy.Click
        Clipboard.Clear()
        Clipboard.SetText(txtUserName.Text)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CopyUsernameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) _
    Handles CopyUsernameToolStripMenuItem.Click
        ' The menu item only copies when the button is enabled, so it does nothing in notes mode
        ' or before a row is chosen.
        If btnUserNameCopy.Enabled Then
            btnUserNameCopy_Click(sender, e)
        End If
    End Sub

    Private Sub CopyPasswordToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyPasswordToolStripMenuItem.Click
        If btnPasswordCopy.Enabled Then
            btnPasswordCopy_Click(sender, e)
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        MessageBox.Show("No external help file associated with this program.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' gsGroup tells the create dialog whether to add a password ("p") or a note ("n"), and
    ''' gsAction "c" marks a new record; gIsChanged is reset so that only the dialog can set it.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As System.Object, e As System.EventArgs) Handles btnAddNew.Click
        On Error GoTo errLbl
        If cboGroup.SelectedIndex = 0 Then
            gsGroup = "p"
        Else
            gsGroup = "n"
        End If
        gsAction = "c"
        gIsChanged = False
        frm_PasswordCreate.ShowDialog()
        ' Rerunning the mode handler rebuilds columns and groups, which resets the filter to (All)
        ' and reloads the list.
        If gIsChanged Then
            'Reload listview
            cboGroup_SelectedIndexChanged(sender, e)
        End If
        Exit Sub
errLbl:
        LogErr(Me.Name, "btnAddNew_Click", Err.Description, Err.Number)

    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        On Error GoTo errLbl
        If ListView1.SelectedItems.Count <= 0 Then
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If cboGroup.SelectedIndex = 0 Then
            gsGroup = "p"
        Else
            gsGroup = "n"
        End If
        gsAction = "e"
        gIsChanged = False
        ' The same dialog opens in edit mode ("e") on the row whose id comes from the item's Tag.
        glngID = ListView1.SelectedItems(0).Tag
        frm_PasswordCreate.ShowDialog()
        If gIsChanged Then
            'Reload listview
            cboGroup_SelectedIndexChanged(sender, e)
        End If
        Exit Sub
errLbl:
        LogErr(Me.Name, "btnEdit_Click", Err.Description, Err.Number)
    End Sub

    Private Sub txtNote_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNote.TextChanged

    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo errLbl
        If ListView1.SelectedItems.Count <= 0 Then
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("Are you sure?", "Confirm!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        glngID = ListView1.SelectedItems(0).Tag
        ' gsGroup is kept in step with cboGroup by its change handler, so it selects the table for
        ' the delete.
        If gsGroup = "p" Then
            'Password deleted
            DBUpdate("DELETE FROM tbl_password WHERE(id=" & glngID & ")")
        Else
            'Note deleted
            DBUpdate("DELETE FROM tbl_note WHERE(id=" & glngID & ")")
        End If

        'Reload listview
        cboGroup_SelectedIndexChanged(sender, e)
        Exit Sub
errLbl:
        LogErr(Me.Name, "btnDelete_Click", Err.Description, Err.Number)
    End Sub

    Private Sub CreateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateToolStripMenuItem.Click
        btnAddNew_Click(sender, e)
    End Sub

    Private Sub EditToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EditToolStripMenuItem1.Click
        btnEdit_Click(sender, e)
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
    Handles cboGroup.SelectedIndexChanged
        On Error GoTo errLbl

        ' Password mode shows two columns and enables the username and password fields; note mode
        ' shows a single wider title column and disables them.
        If cboGroup.SelectedIndex = 0 Then
            'Password
            gsGroup = "p"
            ListView1.Items.Clear()
            ListView1.Columns.Clear()
            ListView1.Columns.Add("Title", 200)
            ListView1.Columns.Add("URL/E-mail", 200)
            ' The show and copy buttons are not enabled here; ListView1_Click enables them once a
            ' password row is clicked.
            lblUsername.Enabled = True : txtUserName.Enabled = True
            lblPassword.Enabled = True : txtPassword.Enabled = True
        Else
            'Note
            gsGroup = "n"
            ListView1.Items.Clear()
            ListView1.Columns.Clear()
            ListView1.Columns.Add("Title", 400)
            lblUsername.Enabled = False : txtUserName.Enabled = False : btnUserNameCopy.Enabled = False
            lblPassword.Enabled = False : txtPassword.Enabled = False : btnPasswordShow.Enabled = False : btnPasswordCopy.Enabled = False
        End If
        'Loading Group List
        LoadGroup()

        Exit Sub
errLbl:
        LogErr(Me.Name, "cboGroup_SelectedIndexChanged", Err.Description, Err.Number)

    End Sub

    Private Sub btnAbout_Click(sender As System.Object, e As System.EventArgs) Handles btnAbout.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub linklblWebsite_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblWebsite.LinkClicked
        On Error GoTo errLbl

        ' Process.Start given a web address passes it to the system's default handler; a failure
        ' is only logged.
        System.Diagnostics.Process.Start("http://homepage.example")
        Exit Sub
errLbl:
        LogErr(Me.Name, "linklblWebsite_LinkClicked", Err.Description, Err.Number)

    End Sub

    Private Sub DeleteAllPasswordsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteAllPasswordsToolStripMenuItem.Click
        On Error GoTo errLbl

        If MessageBox.Show("Are you sure?", "Confirm!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Removes every password row whatever its group, then rebuilds the view.
        DBUpdate("DELETE FROM tbl_password")
        cboGroup_SelectedIndexChanged(sender, e)

        Exit Sub
errLbl:
        LogErr(Me.Name, "DeleteAllPasswordsToolStripMenuItem_Click", Err.Description, Err.Number)

    End Sub

    Private Sub DeleteAllNotesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteAllNotesToolStripMenuItem.Click
        On Error GoTo errLbl

        If MessageBox.Show("Are you sure?", "Confirm!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Removes every note row whatever its group, then rebuilds the view.
        DBUpdate("DELETE FROM tbl_note")
        cboGroup_SelectedIndexChanged(sender, e)

        Exit Sub
errLbl:
        LogErr(Me.Name, "DeleteAllNotesToolStripMenuItem_Click", Err.Description, Err.Number)

    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        ' Opens the same settings dialog used at first run, with gsAction "e" instead of "f".
        gsAction = "e"
        frm_Settings.ShowDialog()
    End Sub

    Private Sub btnGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnGroup.Click
        ' After the group dialog reports a change, the sub-groups are reloaded, which also resets
        ' the filter to (All).
        gIsChanged = False
        frm_group.ShowDialog()
        If gIsChanged Then
            LoadGroup()
        End If
    End Sub

    Private Sub cboSubGroup_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSubGroup.SelectedIndexChanged
        ' Any sub-group change clears the detail boxes and reloads for the current mode; an index
        ' other than 0 or 1 loads nothing.
        ClearTexts()
        If cboGroup.SelectedIndex = 0 Then
            LoadPassword()
        ElseIf cboGroup.SelectedIndex = 1 Then
            LoadNote()
        End If
       
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        On Error GoTo errLbl
        SaveFileDialog1.Filter = "Password Database|*.pdb"
        ' The suggested backup name is PwdDB_ followed by today's date in yyyy-MM-dd form.
        SaveFileDialog1.FileName = "PwdDB_" & Format(DateTime.Now, "yyyy-MM-dd")
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' File.Copy without overwrite fails when the target exists, so an existing file chosen
            ' in the dialog is deleted first.
            If File.Exists(SaveFileDialog1.FileName) Then File.Delete(SaveFileDialog1.FileName)
            File.Copy(gsDBPath, SaveFileDialog1.FileName)
        End If

        Exit Sub
errLbl:
        LogErr(Me.Name, "BackupDatabaseToolStripMenuItem_Click", Err.Description, Err.Number)

    End Sub

    Private Sub RestoreDatabaseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RestoreDatabaseToolStripMenuItem.Click
        On Error GoTo errLbl

        OpenFileDialog1.Filter = "Password Database|*.pdb"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If MessageBox.Show("Restoring database will overwrite the current database." & vbNewLine & _
                "Do you want to continue?", "Restore Database", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' The chosen file is read first, so one that cannot be read leaves the database and its
            ' connection as they were. The open connection keeps the database file in use, so it
            ' is closed before the file is overwritten. The restored file carries its own stored
            ' password and key, so the user must log in again before anything is read.
            Dim bytData() As Byte = File.ReadAllBytes(OpenFileDialog1.FileName)
            gCon.Close()
            File.WriteAllBytes(gsDBPath, bytData)

            'Login
            gIsCancelled = False
            ' The connection is reopened on the restored file before the login dialog checks the
            ' password against it.
            DBConnect()
            frm_login.ShowDialog()
            If gIsCancelled Then
                Me.Close()
                Return
            End If

            ' Same reload as at startup, so the lists show the restored data under (All).
            cboGroup.SelectedIndex = 0
            LoadGroup()

        End If
        Exit Sub
errLbl:
        LogErr(Me.Name, "RestoreDatabaseToolStripMenuItem_Click", Err.Description, Err.Number)

    End Sub

    ''' <summary>
    ''' Empties the three detail boxes.
    ''' </summary>
    Public Sub ClearTexts()
        txtUserName.Text = ""
        txtPassword.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub mnuDonate_Click(sender As System.Object, e As System.EventArgs) Handles mnuDonate.Click
        Donation.ShowDialog()
    End Sub
End Class
