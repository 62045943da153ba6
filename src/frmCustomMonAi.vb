''' <summary>
''' Dialog for choosing which entries of frmMain.dataCfg.Ais go into AiRefreshs, and in what order.
''' On load, the current AiRefreshs fill lsvCur in their stored order, and every other input fills
''' lsvAva. The buttons move items between the two lists or reorder lsvCur. Nothing is written back
''' until the form closes: then lsvCur's order replaces AiRefreshs and the monitor form passed to
''' the constructor is told to update.
''' </summary>
Public Class frmCustomMonAi
    Private frmAiMonitor1 As frmAiMonitor

    Public Sub New(ByVal frmAiMonitor1 As frmAiMonitor)

        InitializeComponent()
        ' Only lsvAva gets a sorter, so items returned to it fall into sorted position, while
        ' lsvCur keeps the user's order, which is the order saved on closing.
        lsvAva.ListViewItemSorter = New clsListViewComparerChRefresh(0, SortOrder.Ascending)
        ' Kept so FormClosing can refresh this monitor after saving.
        Me.frmAiMonitor1 = frmAiMonitor1
    End Sub

    Private Sub frmCustomMonAi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists' own item collections: under Mono a new ListViewItemCollection is not the list's.
        Dim lviAvaLst As ListView.ListViewItemCollection = lsvAva.Items
        Dim lviCurLst As ListView.ListViewItemCollection = lsvCur.Items
        For Each ai As clsAi In frmMain.dataCfg.AiRefreshs
            Dim lvi As New ListViewItem(ai.BaseNameShow, 0)
            lviCurLst.Add(lvi)
        Next
        For Each ai As clsAi In frmMain.dataCfg.Ais
            ' No input is listed in both lists.
            If Not frmMain.dataCfg.AiRefreshs.Contains(ai) Then
                Dim lvi As New ListViewItem(ai.BaseNameShow, 0)
                lviAvaLst.Add(lvi)
            End If
        Next

        ' Width -2 sizes the column to its header text.
        lsvAva.Columns.Add("Item Column", -2, HorizontalAlignment.Left)
        lsvCur.Columns.Add("Item Column", -2, HorizontalAlignment.Left)
        lsvAva.LargeImageList = imlICO
        lsvAva.SmallImageList = imlICO
        lsvCur.LargeImageList = imlICO
        lsvCur.SmallImageList = imlICO
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        For Each it As ListViewItem In lsvAva.SelectedItems
            lsvAva.Items.Remove(it)
            lsvCur.Items.Add(it)
        Next
        ' Reselecting the top item lets the user keep clicking without reselecting. The count
        ' check is needed because TopItem is Nothing on an empty list.
        If lsvAva.Items.Count <> 0 Then
            lsvAva.TopItem.Selected = True
            lsvAva.Focus()
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        For Each it As ListViewItem In lsvCur.SelectedItems
            lsvCur.Items.Remove(it)
            lsvAva.Items.Add(it)
        Next
        If lsvCur.Items.Count <> 0 Then
            lsvCur.TopItem.Selected = True
            lsvCur.Focus()
        End If
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        Dim sli As Integer
        For Each it As ListViewItem In lsvCur.SelectedItems
            sli = lsvCur.Items.IndexOf(it)
            ' An item already at index 0 cannot go higher, so the whole move stops.
            If sli = 0 Then
                Exit Sub
            Else
                sli -= 1
            End If
            lsvCur.Items.Remove(it)
            lsvCur.Items.Insert(sli, it)
        Next
        lsvCur.Focus()
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        Dim sli As Integer
        For Each it As ListViewItem In lsvCur.SelectedItems
            sli = lsvCur.Items.IndexOf(it)
            ' The same applies at the bottom: an item at index Count-1 stops the move.
            If sli = lsvCur.Items.Count - 1 Then
                Exit Sub
            Else
                sli += 1
            End If
            lsvCur.Items.Remove(it)
            lsvCur.Items.Insert(sli, it)
        Next
        lsvCur.Focus()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If lsvCur.Items.Count = 0 Then
            Exit Sub
        End If
        ' Button2 makes No the default, so Enter does not clear the list.
        If MessageBox.Show("Are you sure to clear 'Current Analog Input'?", "Question - " + frmMain.ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        For Each It As ListViewItem In lsvCur.Items
            lsvCur.Items.Remove(It)
            lsvAva.Items.Add(It)
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' This runs on every way of closing, not only btnClose, so the choices are always saved.
    ''' </summary>
    Private Sub frmCustomMonAi_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        frmMain.dataCfg.AiRefreshs.Clear()
        For Each it As ListViewItem In lsvCur.Items
            ' The item text must be two characters followed by a 1-based input number. For
            ' example, text with "3" after its first two characters adds Ais.Item(2).
            frmMain.dataCfg.AiRefreshs.Add(frmMain.dataCfg.Ais.Item(Integer.Parse(it.Text.Remove(0, 2)) - 1))
        Next
        frmAiMonitor1.UpdateCtrl()
    End Sub
End Class
