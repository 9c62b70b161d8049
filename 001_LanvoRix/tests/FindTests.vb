Imports LanvoRix

''' <summary>
''' The Find dialog of the accounting tab's pulldown fields.
''' </summary>
Public Class FindTests

    <Fact>
    Public Sub FindPutsPickedEntryIntoField()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim title As String = Nothing
        Dim afterCancel As String = Nothing
        Dim ret As Integer = DialogTests.Run(ui, DialogTests.Sample(), False,
            Sub(f)
                ' The Find dialog is modal, so each action for it is queued with BeginInvoke
                ' before the click and runs inside that dialog's own message loop.
                f.tabMain.SelectedTab = f.tabAccounting
                f.BeginInvoke(New Action(Sub() Application.OpenForms.OfType(Of frmFind)().Single().btnCancel.PerformClick()))
                f.btnJobOwnerDistFind.PerformClick()
                ' Cancel must leave the field at its current value, Engineering from the sample.
                afterCancel = f.cboJobOwnerDist.Text
                f.BeginInvoke(New Action(
                    Sub()
                        Dim find As frmFind = Application.OpenForms.OfType(Of frmFind)().Single()
                        title = find.Text
                        ' "sa" narrows the list to entries containing it in any case, so index 0
                        ' is Sales. OK copies it into the combo, and the form's OK saves it.
                        find.txtFind.Text = "sa"
                        find.lbxFind.SelectedIndex = 0
                        find.btnOK.PerformClick()
                    End Sub))
                f.btnJobOwnerDistFind.PerformClick()
            End Sub, DialogTests.Post(1))
        Assert.Equal("Engineering", afterCancel)
        Assert.Equal("Find Entry", title)
        Assert.Equal(1, ret)
        Assert.Equal("Sales", ui.kdInfo.dm.dmDorrelor.dorrelorDistribution)
    End Sub

    <Fact>
    Public Sub FilterIgnoresCaseAndEmptyListsAll()
        Dim cbo As New ComboBox()
        cbo.Items.AddRange({"Accounting", "Engineering", "Sales"})
        Using find As New frmFind(cbo)
            find.lbxFind.SelectedIndex = 0
            find.txtFind.Text = "eN"
            Assert.Equal({"Engineering"}, find.lbxFind.Items.Cast(Of String)())
            ' "eN" matches only Engineering. Once the list is refilled no entry is selected, so OK
            ' is disabled until one is picked.
            Assert.False(find.btnOK.Enabled)
            find.txtFind.Text = ""
            Assert.Equal(3, find.lbxFind.Items.Count)
        End Using
    End Sub

End Class
