' Manages named groups for the category picked in cboGroup, whose index is stored as each row's
' cat_id. The list is rebuilt from tbl_group by LoadGroup after every add, rename or delete. Each
' of these changes also sets gIsChanged. Group names are encrypted with gsEncKey before they are
' written and decrypted for display. lngMaxID is read once at load and supplies the id of each new
' row.
Imports System.Data.OleDb
Public Class frm_group

    ''' <summary>
    ''' Id to give the next inserted group; starts from GetMaxID at load.
    ''' </summary>
    Dim lngMaxID As Long

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frm_group_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged, which fills the list through LoadGroup.
        cboGroup.SelectedIndex = 0

        lngMaxID = GetMaxID("tbl_group")
    End Sub

    Public Sub LoadGroup()
        On Error GoTo proc_err
        ' The combo index is used directly as the category, e.g. index 1 selects rows with
        ' cat_id=1.
        Dim myReader As OleDbDataReader = DBQuery("SELECT * FROM tbl_group WHERE(cat_id=" & cboGroup.SelectedIndex & ")")
        lstGroup.Items.Clear()
        While myReader.Read()
            ' Each item keeps the decrypted name and the row id, which the edit and delete
            ' handlers read back through MyItemText and MyItemID.
            lstGroup.Items.Add(New MyItem(Crypto.Decrypt(myReader("group_name"), gsEncKey), myReader("id")))
        End While
        myReader.Close()
        Exit Sub
proc_err:
        LogErr(Me.Name, "LoadGroup", Err.Description, Err.Number)
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        LoadGroup()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        On Error GoTo proc_err
        Dim sTmp As String = InputBox("Enter group name:", "Group")
        ' Cancel also returns an empty string, so both cancel and blank input add nothing.
        If sTmp = "" Then Exit Sub
        ' Remarks start as an encrypted empty string rather than as NULL.
        DBUpdate("INSERT INTO tbl_group([id], [cat_id], [group_name], [remarks]) VALUES(" & lngMaxID & ", " & cboGroup.SelectedIndex & ", '" & Crypto.Encrypt(sTmp, gsEncKey) & "', '" & Crypto.Encrypt("", gsEncKey) & "')")
        ' Advanced only after the insert succeeds. An error jumps to proc_err first.
        lngMaxID += 1
        LoadGroup()
        gIsChanged = True
        Exit Sub
proc_err:
        LogErr(Me.Name, "btnAdd_Click", Err.Description, Err.Number)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        On Error GoTo proc_err
        If lstGroup.SelectedIndex < 0 Then Exit Sub
        ' The current name is offered as the default.
        Dim sTmp As String = InputBox("Enter group name:", "Group", lstGroup.SelectedItem.MyItemText)
        If sTmp = "" Then Exit Sub
        DBUpdate("UPDATE tbl_group SET [group_name]='" & Crypto.Encrypt(sTmp, gsEncKey) & "' WHERE(id=" & lstGroup.SelectedItem.MyItemID & ")")
        gIsChanged = True
        LoadGroup()
        Exit Sub
proc_err:
        LogErr(Me.Name, "btnEdit_Click", Err.Description, Err.Number)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        On Error GoTo proc_err
        If lstGroup.SelectedIndex < 0 Then Exit Sub
        If MessageBox.Show("Are you sure?", "Confirm!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim lngID As Integer = lstGroup.SelectedItem.MyItemID
        ' Index 0 groups own rows in tbl_password and index 1 groups own rows in tbl_note; for any
        ' other index only the group row is deleted.
        If cboGroup.SelectedIndex = 0 Then
            If dbRecCount("tbl_password", "id", "group_id=" & lngID) > 0 Then
                ' Answering No here leaves both the group and its entries untouched.
                If MessageBox.Show("This group has related entries in it." & vbCrLf & "Do you want to delete this group with all its related entries.", "Confirm!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                DBUpdate("DELETE FROM tbl_password WHERE(group_id=" & lngID & ")")
            End If
        ElseIf cboGroup.SelectedIndex = 1 Then
            If dbRecCount("tbl_note", "id", "group_id=" & lngID) > 0 Then
                If MessageBox.Show("This group has related entries in it." & vbCrLf & "Do you want to delete this group with all its related entries.", "Confirm!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                DBUpdate("DELETE FROM tbl_note WHERE(group_id=" & lngID & ")")
            End If
        End If
        ' Child rows are removed before the group itself.
        DBUpdate("DELETE FROM tbl_group WHERE(id=" & lngID & ")")
        gIsChanged = True
        LoadGroup()
        Exit Sub
proc_err:
        LogErr(Me.Name, "btnDelete_Click", Err.Description, Err.Number)
    End Sub
End Class
