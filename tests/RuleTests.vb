''' <summary>The rules the jobs rest on, called as the forms call them.</summary>
Public Class RuleTests

    <Fact>
    Public Sub MaxIdAndRecordCountFollowTheRows()
        ' FirstRun deletes data.pdb and queues its steps, so this test starts with an empty
        ' database under "pw".
        FirstRun()
        ' With no rows, GetMaxID is expected to give 0 as a Long and dbRecCount to give 0.
        Upon(Of frmMain)(Sub(f)
                             Assert.Equal(0L, GetMaxID("tbl_password"))
                             Assert.Equal(0, dbRecCount("tbl_password", "id", ""))
                         End Sub)
        AddEntry("Mail")
        AddEntry("Bank")
        AddEntry("Shop")
        ' Three saved passwords bring the maximum id to 3, while tbl_note, which has no rows,
        ' stays at 0.
        Upon(Of frmMain)(Sub(f)
                             Assert.Equal(3L, GetMaxID("tbl_password"))
                             Assert.Equal(0L, GetMaxID("tbl_note"))
                             ClickRow(f.ListView1, "Mail")
                             f.btnDelete.PerformClick()
                         End Sub)
        ' Delete asks for confirmation, and "Yes" lets it go through.
        Answer("Are you sure?", "Yes")
        ' Mail was added first, so deleting it leaves the maximum at 3 with two rows. Both rows
        ' are ungrouped (group_id -1), and none has group_id 0.
        Upon(Of frmMain)(Sub(f)
                             Assert.Equal(3L, GetMaxID("tbl_password"))
                             Assert.Equal(2, dbRecCount("tbl_password", "id", ""))
                             Assert.Equal(2, dbRecCount("tbl_password", "id", "group_id=-1"))
                             Assert.Equal(0, dbRecCount("tbl_password", "id", "group_id=0"))
                             f.Close()
                         End Sub)
        ' No queued step runs until Run starts frmMain and answers the steps in order.
        Run()
    End Sub

    <Fact>
    Public Sub RandomKeyHasTheLengthAndOnlyAllowedCharacters()
        Assert.Equal("", GetRandomKey(0))
        Dim sKey As String = GetRandomKey(500)
        Assert.Equal(500, sKey.Length)
        ' Each character must be one of #$%&@ or an ASCII letter or digit.
        Assert.All(sKey, Sub(c) Assert.True("#$%&@".Contains(c) Or Char.IsLetterOrDigit(c) And AscW(c) < 128, "Not allowed: " & c))
        Assert.NotEqual(sKey, GetRandomKey(500))
    End Sub

    <Fact>
    Public Sub SelectCboItemByIDSelectsOnlyAMatch()
        Using cbo As New ComboBox()
            cbo.Items.AddRange({New MyItem("(Ungrouped)", -1), New MyItem("Work", 3), New MyItem("Home", 7)})
            cbo.SelectedIndex = 0
            ' 7 selects Home. 5 matches no item, so the selection stays at index 2.
            SelectCboItemByID(cbo, 7)
            Assert.Equal("Home", cbo.SelectedItem.ToString())
            SelectCboItemByID(cbo, 5)
            Assert.Equal(2, cbo.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptDecryptRoundTripsAndRefusesAnotherKey()
        ' The empty string must round-trip too, and the apostrophe in the plain text must not
        ' appear in the Base64 output.
        For Each sText As String In {"Mail's password: é", ""}
            Dim sCipher As String = Crypto.Encrypt(sText, "key1")
            Assert.DoesNotContain("'", sCipher)
            Assert.NotEqual(sText, sCipher)
            Assert.Equal(sText, Crypto.Decrypt(sCipher, "key1"))
            Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() Crypto.Decrypt(sCipher, "key2"))
        Next
    End Sub

End Class
