' The framework's look-up dialog: pages through a stored procedure with DataFillPage, with a
' search box, and hands back the chosen row's values ("rows" first, then the fields).
Imports ADM03EREKWS.clsUtil

''' <summary>
''' Callers set the channel, stored procedure, criteria and columns through the dlgSet methods
''' before OpenDialog, which keeps the uiBase that FillPage uses for the "page" setting and the
''' service call.
''' </summary>
Public Class dlgPage
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSearch As New TextBox
    Friend WithEvents btnSearch As New Button
    Friend WithEvents dgvList As New DataGridView
    Friend WithEvents btnPrev As New Button
    Friend WithEvents lblPage As New Label
    Friend WithEvents btnNext As New Button
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Private mChannelid As String = ""
    Private mStoreProcedure As String = ""
    Private mCriteria As String = ""
    Private mUi As uiBase
    Private mPage As Integer = 1
    Private mPages As Integer = 1
    ''' <summary>
    ''' FillPage replaces it for each page, so the grid never holds rows merged from an earlier
    ''' page.
    ''' </summary>
    Private tbl As New DataTable

    Public Sub New()
        Dim pnlTop As New FlowLayoutPanel
        Dim pnlBottom As New FlowLayoutPanel

        Size = New Size(460, 400)
        txtSearch.Width = 300
        btnSearch.Text = "Search"
        btnPrev.Text = "<"
        btnNext.Text = ">"
        lblPage.AutoSize = True
        lblPage.Padding = New Padding(0, 6, 0, 0)
        btnOK.Text = "OK"
        btnCancel.Text = "Cancel"
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        AcceptButton = btnOK
        CancelButton = btnCancel
        pnlTop.Height = 32
        pnlTop.Dock = DockStyle.Top
        pnlTop.Controls.AddRange(New Control() {txtSearch, btnSearch})
        pnlBottom.Height = 32
        pnlBottom.Dock = DockStyle.Bottom
        pnlBottom.Controls.AddRange(New Control() {btnPrev, lblPage, btnNext, btnOK, btnCancel})
        dgvList.Dock = DockStyle.Fill
        dgvList.AutoGenerateColumns = False
        dgvList.ReadOnly = True
        dgvList.AllowUserToAddRows = False
        dgvList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Controls.AddRange(New Control() {dgvList, pnlTop, pnlBottom})
    End Sub

    Public Sub dlgSetChannelid(ByVal channel_id As String)
        mChannelid = channel_id
    End Sub

    Public Sub dlgSetStoreProcedure(ByVal storeprocedure As String)
        mStoreProcedure = storeprocedure
        Text = storeprocedure
    End Sub

    Public Sub dlgSetCriteria(ByVal criteria As String)
        mCriteria = criteria
    End Sub

    ' "field,Header|field,Header"
    Public Sub dlgSetFormatString(ByVal formatstring As String)
        Dim part() As String
        dgvList.Columns.Clear()
        For Each field As String In formatstring.Split("|"c)
            part = field.Split(","c)
            ' Each field supplies both the column's name and its DataPropertyName. For example,
            ' "rekanan_id,ID|rekanan_name,Name" gives two 150-pixel columns; a field without a
            ' comma has no part(1).
            dgvList.Columns.Add(CreateDataGridViewColumn(New DataGridViewTextBoxColumn(), part(0), part(1), part(0), 150))
        Next
    End Sub

    Public Function OpenDialog(ByVal owner As IWin32Window, ByVal ui As uiBase, ByVal search As String) As Object
        Dim result As New Collection

        mUi = ui
        txtSearch.Text = search
        FillPage(1)
        ' Cancel, closing the window, or OK with no current row all give Nothing; a double-click
        ' on a row sets DialogResult to OK and ends here too.
        If ShowDialog(owner) <> Windows.Forms.DialogResult.OK OrElse dgvList.CurrentRow Is Nothing Then Return Nothing
        ' The collection takes every value of the bound row in column order, not only the columns
        ' the grid shows.
        For Each value As Object In CType(dgvList.CurrentRow.DataBoundItem, DataRowView).Row.ItemArray
            result.Add(value)
        Next
        Return result
    End Function

    Private Sub FillPage(ByVal page As Integer)
        ' A missing "page" setting gives "", which CInt cannot convert.
        Dim pagesize As Integer = CInt(mUi.GetSetting("page"))
        Dim rows As Integer = 0

        tbl = New DataTable
        ' The search text is appended straight onto the fixed criteria: criteria "A" and search
        ' "b" send "Ab".
        mUi.DataFillPage(tbl, mStoreProcedure, mCriteria & txtSearch.Text, page, pagesize, mChannelid)
        If tbl.Rows.Count > 0 Then rows = CInt(tbl.Rows(0)("rows"))
        mPage = page
        ' With 23 rows and a page size of 10, 2.3 rounds up to 3 pages; 0 rows still gives 1, so
        ' the label never reads "1 / 0".
        mPages = Math.Max(1, CInt(Math.Ceiling(rows / pagesize)))
        lblPage.Text = mPage & " / " & mPages
        dgvList.DataSource = tbl
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        FillPage(1)
    End Sub

    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        ' Prev and Next keep mPage within 1 to mPages, so a click on the first or last page does
        ' nothing.
        If mPage > 1 Then FillPage(mPage - 1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        If mPage < mPages Then FillPage(mPage + 1)
    End Sub

    Private Sub dgvList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvList.CellDoubleClick
        If e.RowIndex >= 0 Then DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
