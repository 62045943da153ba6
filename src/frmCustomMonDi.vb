''' <summary>
''' Lets the user choose which digital inputs the monitor refreshes, and in what order. On load, the
''' current list is filled from `frmMain.dataCfg.DiRefreshs` and the available list with the
''' remaining entries of `Dis`. The buttons move items between the two lists and reorder the current
''' one. On closing, `DiRefreshs` is rebuilt from the current list, and `frmDiMonitor1.UpdateCtrl`
''' is called so the monitor picks up the change.
''' </summary>
Public Class frmCustomMonDi
    Private frmDiMonitor1 As frmDiMonitor

    Sub New(ByVal frmDiMonitor1 As frmDiMonitor)
        ' This call is required by the designer.
        InitializeComponent()

        ' Only the available list gets a sorter, on column 0 ascending; the current list has none,
        ' so the order the user arranges is the order saved on closing.
        lsvAva.ListViewItemSorter = New clsListViewComparerChRefresh(0, SortOrder.Ascending)

        ' Add any initialization after the InitializeComponent() call.
        Me.frmDiMonitor1 = frmDiMonitor1
    End Sub

    Private Sub frmCustomMonDi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim lviNew As ListViewItem
        ' The lists' own item collections: under Mono a new ListViewItemCollection is not the list's.
        Dim lviAva As ListView.ListViewItemCollection = lsvAva.Items
        Dim lviCur As ListView.ListViewItemCollection = lsvCur.Items

        ' The current list keeps the order of `DiRefreshs`, and the `Contains` test below keeps
        ' any input from appearing in both lists.
        For Each di As clsDi In frmMain.dataCfg.DiRefreshs
            lviNew = New ListViewItem(di.BaseNameShow, 0)
            lviCur.Add(lviNew)
        Next

        For Each di As clsDi In frmMain.dataCfg.Dis
            If Not frmMain.dataCfg.DiRefreshs.Contains(di) Then
                lviNew = New ListViewItem(di.BaseNameShow, 0)
                lviAva.Add(lviNew)
            End If
        Next

        ' A width of -2 makes the column size itself to its header text.
        lsvAva.Columns.Add("Item Column", -2, HorizontalAlignment.Left)
        lsvCur.Columns.Add("Item Column", -2, HorizontalAlignment.Left)

        'Load Icon
        lsvAva.LargeImageList = imlICO
        lsvAva.SmallImageList = imlICO
        lsvCur.LargeImageList = imlICO
        lsvCur.SmallImageList = imlICO
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        For Each lvi As ListViewItem In lsvAva.SelectedItems
            lsvAva.Items.Remove(lvi)
            lsvCur.Items.Add(lvi)
        Next

        ' Selecting the top item lets the user keep adding without clicking again; it is skipped
        ' when the list is empty, since there would be no top item.
        If Not (lsvAva.Items.Count = 0) Then
            lsvAva.TopItem.Selected = True
            lsvAva.Focus()
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        For Each lvi As ListViewItem In lsvCur.SelectedItems
            lsvCur.Items.Remove(lvi)
            lsvAva.Items.Add(lvi)
        Next

        If Not (lsvCur.Items.Count = 0) Then
            lsvCur.TopItem.Selected = True
            lsvCur.Focus()
        End If
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        Dim lvi As ListViewItem
        Dim indexdi As Integer

        ' Each selected item moves up one place, for example A,B,C with B selected becomes B,A,C.
        ' If a selected item is already first, `Exit Sub` ends the whole move, so items handled
        ' earlier stay moved.
        For Each lvi In lsvCur.SelectedItems
            indexdi = lsvCur.Items.IndexOf(lvi)
            If indexdi = 0 Then
                Exit Sub
            End If
            indexdi = indexdi - 1
            lsvCur.Items.Remove(lvi)
            lsvCur.Items.Insert(indexdi, lvi)
        Next

        lsvCur.Focus()
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        Dim lvi As ListViewItem
        Dim indexdi As Integer

        For Each lvi In lsvCur.SelectedItems
            indexdi = lsvCur.Items.IndexOf(lvi)
            ' The last valid index is Count - 1, so an item there cannot move down and the move
            ' ends.
            If indexdi = lsvCur.Items.Count - 1 Then
                Exit Sub
            End If
            indexdi = indexdi + 1
            lsvCur.Items.Remove(lvi)
            lsvCur.Items.Insert(indexdi, lvi)
        Next

        lsvCur.Focus()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If Not (lsvCur.Items.Count = 0) Then
            ' Button2 is the default, so pressing Enter answers No and keeps the list.
            If (MessageBox.Show("Are you sure to clear 'Current Digital Input'?", "Question - " & frmMain.ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No) Then
                Exit Sub
            End If

            For Each lvi As ListViewItem In lsvCur.Items
                lsvCur.Items.Remove(lvi)
                lsvAva.Items.Add(lvi)
            Next
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub frmCustomMonDi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing first means the saved list matches the current list exactly and in its order.
        frmMain.dataCfg.DiRefreshs.Clear()
        For Each lvi As ListViewItem In lsvCur.Items
            ' Drops the first two characters of the item text and parses the rest as a 1-based
            ' position in `Dis`; for example, a rest of "5" selects `Dis(4)`. Text that does not
            ' parse makes `Integer.Parse` throw.
            frmMain.dataCfg.DiRefreshs.Add(frmMain.dataCfg.Dis(Integer.Parse(lvi.Text.Remove(0, 2)) - 1))
        Next
        frmDiMonitor1.UpdateCtrl()
    End Sub
End Class
