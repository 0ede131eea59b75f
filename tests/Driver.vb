Imports System.Reflection

''' <summary>
''' Drives the program's own forms from a test. Each queued step waits until a visible, enabled
''' form of its kind (the type name: "frm_login", "MessageBoxForm", "DialogForm" for a file
''' dialog, "Form" for an InputBox) is open, then acts on it from the message loop, so that modal
''' dialogs it opens keep being answered.
''' </summary>
Module Driver
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private Failure As Exception
    Private LastStep As Date
    Private LastTarget As Form

    Public ReadOnly Property DataPath As String
        Get
            Return Path.Combine(Application.StartupPath, "data.pdb")
        End Get
    End Property

    Public Sub Upon(Of T As Form)(ByVal act As Action(Of T), Optional ByVal sKind As String = Nothing)
        Steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))(If(sKind, GetType(T).Name), Sub(f) act(CType(f, T))))
    End Sub

    ''' <summary>Answers the next message box with a button, checking that its text starts with sText.</summary>
    Public Sub Answer(ByVal sText As String, Optional ByVal sButton As String = "OK")
        Upon(Of Form)(Sub(f)
                          Assert.StartsWith(sText, BoxText(f))
                          Click(f, sButton)
                      End Sub, "MessageBoxForm")
    End Sub

    ''' <summary>Types text into the next InputBox and presses OK.</summary>
    Public Sub Type(ByVal sText As String)
        Upon(Of Form)(Sub(f)
                          Find(Of TextBox)(f, Function(c) True).Text = sText
                          Click(f, "OK")
                      End Sub, "Form")
    End Sub

    ''' <summary>Picks a file name in the next open or save dialog.</summary>
    Public Sub PickFile(ByVal sFile As String)
        Upon(Of Form)(Sub(f)
                          Find(Of ComboBox)(f, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                          f.AcceptButton.PerformClick()
                      End Sub, "DialogForm")
    End Sub

    Public Sub Login(ByVal sPwd As String)
        Upon(Of frm_login)(Sub(f)
                               f.txtPassword.Text = sPwd
                               f.btnOK.PerformClick()
                           End Sub)
    End Sub

    ''' <summary>Closes the program's connection and deletes data.pdb, so that the next start is a first run.</summary>
    Public Sub RemoveDatabase()
        If gCon IsNot Nothing Then gCon.Close()
        File.Delete(DataPath)
    End Sub

    ''' <summary>Queues the first run: data.pdb made from db.t under sPwd, then the login.</summary>
    Public Sub FirstRun(Optional ByVal sPwd As String = "pw")
        RemoveDatabase()
        Upon(Of frm_Settings)(Sub(f)
                                  f.txtPasswordNew.Text = sPwd
                                  f.txtPasswordNew1.Text = sPwd
                                  f.btnOK.PerformClick()
                              End Sub)
        Answer("New password database has been created.")
        Login(sPwd)
    End Sub

    ''' <summary>Queues Add New from the main window: one password or note saved in the entry dialog, which then closes.</summary>
    Public Sub AddEntry(ByVal sTitle As String, Optional ByVal sPwd As String = "secret", Optional ByVal sGroup As String = "(Ungrouped)")
        Upon(Of frmMain)(Sub(f) f.btnAddNew.PerformClick())
        Upon(Of frm_PasswordCreate)(Sub(f)
                                        f.cboSubGroup.SelectedIndex = f.cboSubGroup.FindStringExact(sGroup)
                                        f.txtTitle.Text = sTitle
                                        f.txtURLEmail.Text = sTitle & ".example"
                                        f.txtUserName.Text = "user of " & sTitle
                                        f.txtPassword.Text = sPwd
                                        f.txtNote.Text = "note of " & sTitle
                                        f.btnCreate.PerformClick()
                                        f.btnCancel.PerformClick()
                                    End Sub)
    End Sub

    ''' <summary>Queues a new password group added from the main window.</summary>
    Public Sub AddGroup(ByVal sName As String)
        Upon(Of frmMain)(Sub(f) f.btnGroup.PerformClick())
        Upon(Of frm_group)(Sub(f) f.btnAdd.PerformClick())
        Type(sName)
        Upon(Of frm_group)(Sub(f) f.btnClose.PerformClick())
    End Sub

    ''' <summary>Queues the program's closing from its main window.</summary>
    Public Sub Quit()
        Upon(Of frmMain)(Sub(f) f.Close())
    End Sub

    ''' <summary>
    ''' Starts the program's main form as My.Application does while the queued steps are
    ''' answered; fails when a step fails or waits for more than ten seconds.
    ''' </summary>
    Public Sub Run()
        Failure = Nothing
        LastStep = Now
        gIsCancelled = False ' as in a new process
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, AddressOf Tick
            tmr.Start()
            Application.Run(Global.PasswordBook.My.MyProject.Forms.frmMain)
        End Using
        Dim sLeft As String = String.Join(", ", Steps.Select(Function(s) s.Key))
        Steps.Clear()
        If Failure IsNot Nothing Then Throw New Exception("Step failed", Failure)
        Assert.True(sLeft = "", "Steps not reached: " & sLeft)
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        If Failure IsNot Nothing Then
            ' After a failure the forms close one at a time, the enabled one on top first.
            Dim top As Form = forms.LastOrDefault(Function(f) f.Visible AndAlso f.Enabled)
            If top IsNot Nothing Then top.Close()
            Return
        End If
        ' A dialog that has closed but whose ShowDialog has not yet returned would run the next step inside it.
        If Steps.Count = 0 OrElse (LastTarget IsNot Nothing AndAlso LastTarget.Modal AndAlso Not forms.Contains(LastTarget)) Then Return
        Dim target As Form = forms.LastOrDefault(Function(f) f.Visible AndAlso f.Enabled AndAlso f.GetType().Name = Steps.Peek().Key)
        If target Is Nothing Then
            If (Now - LastStep).TotalSeconds > 10 Then
                Abort(New TimeoutException("Waiting for " & Steps.Peek().Key & "; open: " & String.Join(", ", forms.Where(Function(f) f.Visible).Select(AddressOf Describe))))
            End If
            Return
        End If
        Dim act As Action(Of Form) = Steps.Dequeue().Value
        LastStep = Now
        LastTarget = target
        target.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     act(target)
                                                 Catch ex As Exception
                                                     Abort(ex)
                                                 End Try
                                             End Sub))
    End Sub

    Private Function Describe(ByVal f As Form) As String
        Dim sText As String = BoxText(f)
        Return f.GetType().Name & If(sText Is Nothing, "", " """ & sText & """")
    End Function

    ''' <summary>The text of a message box; Nothing for any other form.</summary>
    Private Function BoxText(ByVal f As Form) As String
        Dim fld As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(fld Is Nothing, Nothing, CStr(fld.GetValue(f)))
    End Function

    Private Sub Abort(ByVal ex As Exception)
        If Failure Is Nothing Then Failure = ex
        Steps.Clear()
    End Sub

    Public Sub Click(ByVal c As Control, ByVal sText As String)
        Find(Of Button)(c, Function(b) b.Text.Replace("&", "") = sText).PerformClick()
    End Sub

    ''' <summary>Clicks a row of a list view, as the user does.</summary>
    Public Sub ClickRow(ByVal lv As ListView, ByVal sTitle As String)
        lv.FindItemWithText(sTitle).Selected = True
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lv, {EventArgs.Empty})
    End Sub

    Public Function Find(Of T As Control)(ByVal c As Control, ByVal test As Func(Of T, Boolean)) As T
        For Each child As Control In c.Controls
            If TypeOf child Is T AndAlso test(CType(child, T)) Then Return CType(child, T)
            Dim found As T = Find(child, test)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Titles of the main window's list, in its order.</summary>
    Public Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Function

    ''' <summary>One column of the database's rows, as stored.</summary>
    Public Function Stored(ByVal sSql As String) As List(Of Object)
        Dim rows As New List(Of Object)
        Dim rs As OleDb.OleDbDataReader = DBQuery(sSql)
        While rs.Read()
            rows.Add(rs(sSql.Split(" "c)(1)))
        End While
        rs.Close()
        Return rows
    End Function
End Module
