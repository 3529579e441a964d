''' <summary>
''' Shows a set of versions in a grid. A caller clears the list, adds each version, then calls
''' listUp, which turns the list into rows. The list is held only by this dialog, and Cancel closes
''' it with a Cancel result.
''' </summary>
Public Class dlgVersion

    Public strUserName As String, strAuthority As String
    Private lstVersion As New List(Of frmLogIn_bak.clsVersion)

    Public Sub clear()
        lstVersion.Clear()
    End Sub

    Public Sub addVersion(ByVal pVersion As frmLogIn_bak.clsVersion)
        lstVersion.Add(pVersion)
    End Sub

    ''' <summary>
    ''' One grid row per version, in the order they were added; each version keeps its row.
    ''' </summary>
    Public Sub listUp()
        ' Clearing first keeps rows from doubling when listUp runs more than once on the same
        ' list.
        dgvVersion.Rows.Clear()
        For Each aVersion As frmLogIn_bak.clsVersion In lstVersion
            Dim intRow As Integer = dgvVersion.Rows.Add(aVersion.intID, aVersion.strProgram, aVersion.sglVersion, aVersion.strFile,
                                                       aVersion.bDownload, aVersion.datUpload, aVersion.strConfer)
            aVersion.aRow = dgvVersion.Rows(intRow)
        Next
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
