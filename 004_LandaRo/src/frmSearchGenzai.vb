Imports System.Data.OleDb

''' <summary>
''' Start form: lists the Genzai records whose kana family name begins with what is typed (all of
''' them while the box is empty) and opens the detail screens for the chosen record.
''' </summary>
Public Class frmSearchGenzai
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each change to this box reruns SearchGenzai through txtSearchKana_TextChanged, so the list
    ''' follows every keystroke.
    ''' </summary>
    Friend WithEvents txtSearchKana As New TextBox
    Friend WithEvents lstGenzai As New ListBox
    Friend WithEvents btnOpen As New Button
    ''' <summary>
    ''' Its rows are in the same order as the items in lstGenzai, which lets btnOpen_Click turn a
    ''' list index straight into a row.
    ''' </summary>
    Friend GenzaiTable As DataTable

    Public Sub New()
        MyBase.New()
        Me.Text = "現在帳検索"
        Me.ClientSize = New Size(420, 320)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.txtSearchKana.SetBounds(12, 12, 396, 20)
        Me.lstGenzai.SetBounds(12, 40, 396, 236)
        Me.btnOpen.SetBounds(308, 284, 100, 26)
        Me.btnOpen.Text = "詳細"
        Me.Controls.AddRange(New Control() {Me.txtSearchKana, Me.lstGenzai, Me.btnOpen})
        ' This runs before the first search because SearchGenzai queries through GOleDbconnection.
        SetOleDbconnection.ConnectionText("Genzai")
        SearchGenzai()
    End Sub

    Private Sub txtSearchKana_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearchKana.TextChanged
        SearchGenzai()
    End Sub

    Friend Sub SearchGenzai()
        ' Sorting by ID after the kana keeps rows that share a kana in a fixed order between
        ' searches.
        Dim cmd As New OleDbCommand("SELECT * FROM Genzai WHERE FamilyNameKana LIKE ? ORDER BY FamilyNameKana, ID", GOleDbconnection)
        ' The typed text becomes a prefix pattern: "ヤマ" is sent as "ヤマ%", and an empty box gives
        ' "%", which matches every non-null kana.
        cmd.Parameters.AddWithValue("FamilyNameKana", txtSearchKana.Text & "%")
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(ds, "Genzai")
        ' The table is replaced on every search, so indexes always refer to the latest list.
        GenzaiTable = ds.Tables("Genzai")
        lstGenzai.Items.Clear()
        For Each row As DataRow In GenzaiTable.Rows
            ' An item reads kana, full-width space, family name, space, name, full-width space,
            ' address; null columns print as empty text.
            lstGenzai.Items.Add(row("FamilyNameKana").ToString & "　" & row("FamilyName").ToString & " " & row("Name").ToString & "　" & row("Address1").ToString)
        Next
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click, lstGenzai.DoubleClick
        ' SelectedIndex is -1 when nothing is selected.
        If lstGenzai.SelectedIndex < 0 Then Exit Sub
        Dim row As DataRow = GenzaiTable.Rows(lstGenzai.SelectedIndex)
        ShowDetail(New frmGenzaiEdit, row)
        ShowDetail(New frmBelcho3, row)
    End Sub

    ''' <summary>
    ''' Each column's value goes into the form's control named txt plus the column name.
    ''' </summary>
    Private Sub ShowDetail(ByVal frm As Form, ByVal row As DataRow)
        ' Find searches nested containers as well; a column with no matching control is skipped,
        ' and several matches all get the value.
        For Each col As DataColumn In row.Table.Columns
            For Each ctl As Control In frm.Controls.Find("txt" & col.ColumnName, True)
                ctl.Text = row(col).ToString
            Next
        Next
        ' Show rather than ShowDialog leaves both detail forms and the search form usable at once.
        frm.Show()
    End Sub

    Private Sub frmSearchGenzai_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        SetOleDbconnection.ConnectionClose("Genzai")
    End Sub
End Class
