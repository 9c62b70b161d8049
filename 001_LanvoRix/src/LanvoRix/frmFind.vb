' Lets the user pick one entry from a combo box's items, narrowing the list by case-insensitive
' substring as they type. The constructor snapshots the items into two parallel arrays, original
' and uppercase, sharing each index. The chosen entry is returned in txtFind.Text on OK, and left
' empty on Cancel.
Namespace LanvoRix
Public Class frmFind
    Public CurLang As String
    Public findList() As String
    Public findListU() As String
    Sub New(ByRef myCBO As ComboBox)
        InitializeComponent()

        CurLang = FindLanguageID()
        ReDim findList(myCBO.Items.Count - 1)
        ReDim findListU(myCBO.Items.Count - 1)

        txtFind.Text = ""

        For i As Integer = 0 To myCBO.Items.Count - 1
            findList(i) = myCBO.Items(i).ToString
            findListU(i) = findList(i).ToUpper
            lbxFind.Items.Add(findList(i))
        Next

    End Sub
    ''' <summary>
    ''' Looks up a caption by key in the language read at construction.
    ''' </summary>
    Function GetString(ByVal str As String) As String
        Return GetString2(str, CurLang)
    End Function
    Private Sub frmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblFind.Text = GetString("str170")
        btnCancel.Text = GetString("str105")
        btnOK.Text = GetString("str165")
        Me.Text = GetString("str171")
        ' OK is enabled only after a list selection, and filtering disables it again.
        btnOK.Enabled = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting the text raises TextChanged, which refilters the list before the form closes.
        txtFind.Text = CStr(lbxFind.SelectedItem)
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        txtFind.Text = ""
        Me.Close()

    End Sub

    Private Sub lbxFind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxFind.SelectedIndexChanged
        btnOK.Enabled = True
    End Sub

    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress

    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        Dim findText As String = txtFind.Text.ToUpper
        lbxFind.Items.Clear()
        btnOK.Enabled = False
        ' loop through findlist(upper) and for items that contains text, add to lbxFind
        Dim x As Integer
        For x = 0 To findList.Length - 1
            ' Both sides are uppercase, so typing "ab" matches "Cab" ("AB" within "CAB"); the
            ' original-case item at the same index is what gets shown.
            If findListU(x).Contains(findText) Then
                lbxFind.Items.Add(findList(x))
            End If
        Next
    End Sub
End Class
End Namespace
