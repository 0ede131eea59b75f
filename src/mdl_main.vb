''' <summary>
''' Holds the shared state and helpers the forms use: the open OLE DB connection, the current
''' password, mode and flags, and small database, combo-box and key-generation routines. DBConnect
''' must run first, after gsDBPath is set, because every query helper runs its command on gCon. Each
''' query helper builds its SQL text by concatenating the caller's strings. Most routines route
''' runtime errors through On Error GoTo to LogErr, which reports them in a message box.
''' </summary>
Module mdl_main
    Public gsDBPath As String
    Public gCon As OleDb.OleDbConnection

    Public gsPwd As String
    Public gsGroup As String

    ''' <summary>
    ''' Mode read by frm_Settings on load: f creates a password, e changes it.
    ''' </summary>
    Public gsAction As String

    Public glngID As Long
    Public gIsChanged As Boolean
    Public gIsCancelled As Boolean

    Public gsEncKey As String

    Public Sub DBConnect()
        On Error GoTo proc_err

        ' Uses the Jet 4.0 OLE DB provider, so gsDBPath names an Access database file; the
        ' connection stays open for the helpers to share.
        gCon = New OleDb.OleDbConnection("Provider=Microsoft.jet.oledb.4.0;data source=" & gsDBPath)
        gCon.Open()

        Exit Sub
proc_err:
        LogErr("mdl_main", "DBConnect", Err.Description, Err.Number)
    End Sub

    Public Function DBQuery(ByVal sCommand As String) As OleDb.OleDbDataReader
        On Error GoTo proc_err

        Dim conCmd As OleDb.OleDbCommand

        conCmd = New OleDb.OleDbCommand()
        conCmd.Connection = gCon

        conCmd.CommandText = sCommand
        ' Returns an open reader on the shared connection, which the caller must close, as
        ' frm_Settings_Load does.
        Return conCmd.ExecuteReader()

proc_err:
        LogErr("mdl_main", "DBQuery", Err.Description, Err.Number)
    End Function

    Public Sub DBUpdate(ByVal sCommand As String)
        On Error GoTo proc_err

        Dim conCmd As OleDb.OleDbCommand

        conCmd = New OleDb.OleDbCommand()
        conCmd.Connection = gCon

        conCmd.CommandText = sCommand
        ' The affected row count is not read, so an UPDATE that matches no row completes without
        ' any notice.
        conCmd.ExecuteNonQuery()

        Exit Sub
proc_err:
        LogErr("mdl_main", "DBUpdate", Err.Description, Err.Number)
    End Sub

    Public Function GetMaxID(ByVal sTable As String) As Long
        On Error GoTo proc_err

        Dim rdRec As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand

        cmd = New OleDb.OleDbCommand()
        cmd.Connection = gCon

        ' The table name is placed directly into the SQL text.
        cmd.CommandText = "SELECT MAX(id) AS MaxID FROM " & sTable
        rdRec = cmd.ExecuteReader()
        If rdRec.Read Then
            ' MAX over an empty table yields NULL, giving 0; otherwise the result is one past the
            ' largest id, so ids 0, 3 and 7 give 8. Gaps below the maximum are not reused.
            If IsDBNull(rdRec("MaxID")) = True Then GetMaxID = 0 Else GetMaxID = rdRec("MaxID") + 1
        Else
            GetMaxID = 0
        End If
        rdRec.Close()
        Exit Function

proc_err:
        LogErr("mdl_main", "GetMaxID", Err.Description, Err.Number)
    End Function

    Public Function dbRecCount(ByVal sTable As String, ByVal sField As String, ByVal sWhere As String) As Integer
        On Error GoTo proc_err

        Dim rdRec As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand

        cmd = New OleDb.OleDbCommand()
        cmd.Connection = gCon
        ' The WHERE clause is added only for a non-empty sWhere; for example, (tbl_admin, id,
        ' id=0) builds SELECT COUNT(id) AS CountID FROM tbl_admin WHERE(id=0). COUNT of a field
        ' skips rows where that field is NULL.
        cmd.CommandText = "SELECT COUNT(" & sField & ") AS CountID FROM " & sTable & IIf(sWhere = "", "", " WHERE(" & sWhere & ")")
        rdRec = cmd.ExecuteReader()
        If rdRec.Read Then
            If IsDBNull(rdRec("CountID")) = True Then dbRecCount = 0 Else dbRecCount = rdRec("CountID")
        Else
            dbRecCount = 0
        End If
        rdRec.Close()
        Exit Function

proc_err:
        LogErr("mdl_main", "dbRecCount", Err.Description, Err.Number)
    End Function

    Public Sub SelectCboItemByID(ByRef cbo As ComboBox, ByVal intID As Integer)
        On Error GoTo proc_err

        Dim i As Integer

        For i = 0 To cbo.Items.Count - 1
            ' MyItemID is read late-bound, so an item without that member raises an error that
            ' goes to proc_err. The first match is selected, and with no match the selection is
            ' left unchanged.
            If cbo.Items(i).MyItemID = intID Then
                cbo.SelectedIndex = i
                Exit Sub
            End If
        Next

        Exit Sub
proc_err:
        LogErr("mdl_main", "SelectCboItemByID", Err.Description, Err.Number)
    End Sub

    Public Function GetRandomKey(ByVal iKeyLen As Integer) As String
        Dim sKey As String = ""
        Dim lRnd As Integer
        Dim i As Integer
        Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
        Dim bytRnd(3) As Byte

        ' A length of zero or less returns an empty string.
        While i < iKeyLen
            rng.GetBytes(bytRnd)
            ' Four random bytes become an unsigned value, reduced mod 125 and shifted by 35,
            ' giving a code from 35 to 159. Codes outside the allowed sets are discarded and the
            ' loop draws again, so i counts only accepted characters. For example, 200 mod 125 is
            ' 75, and 75 plus 35 is 110, a lowercase letter that is kept, while 39 is rejected.
            lRnd = CInt(BitConverter.ToUInt32(bytRnd, 0) Mod 125UI) + 35
            If (lRnd >= 35 And lRnd <= 38) Or lRnd = 64 Or (lRnd >= 48 And lRnd <= 57) Or (lRnd >= 65 And lRnd <= 90) Or (lRnd >= 97 And lRnd <= 122) Then
                sKey &= Chr(lRnd)
                i = i + 1
            End If

        End While

        Return sKey
    End Function

    Public Sub SelectAllText(ByRef txtBox As TextBox)
        txtBox.SelectAll()
    End Sub

    Public Sub LogErr(ByVal sModule As String, ByVal sProcedure As String, ByVal sErr As String, ByVal lngErrNum As Long)
        ' Shows the error number and description in a modal box; afterward the calling procedure
        ' ends after its proc_err block.
        MessageBox.Show("Unexpected error occurred." & vbNewLine & lngErrNum & ": " & sErr & vbNewLine & vbNewLine & "Please, contact developer for more info.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Module
