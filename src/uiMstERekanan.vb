Imports System.Data.OleDb
Imports System.Math
Imports System.Web.Services.Protocols
Imports System.Net
Imports ADM03EREKWS.clsUtil

''' <summary>
''' Form for evaluations of a rekanan. Tab 0 shows one page of evaluations in a read-only grid,
''' filled from tbl_MstRekananevaluation. Tab 1 edits a single evaluation held in
''' tbl_MstRekananevaluation_Temp, whose columns are bound to the detail controls. Loading, saving
''' and deleting all go through the wsDataset web service.
''' </summary>
Public Class uiMstERekanan
    Inherits uiBase

    ''' <summary>
    ''' The form raises these private events around opening a row, saving, creating a blank record
    ''' and deleting. Every id is passed ByRef, so a handler could replace the value the caller goes
    ''' on to use.
    ''' </summary>
    Private Delegate Sub FormBeforeOpenRowEventHandler(ByRef id As Object)
    Private Event FormBeforeOpenRow As FormBeforeOpenRowEventHandler

    Private Delegate Sub FormAfterOpenRowEventHandler(ByRef id As Object)
    Private Event FormAfterOpenRow As FormAfterOpenRowEventHandler

    Private Delegate Sub FormBeforeSaveEventHandler(ByRef id As Object)
    Private Event FormBeforeSave As FormBeforeSaveEventHandler

    ''' <summary>
    ''' Save and ConfirmSaveBeforeMove raise this after every save attempt, with SaveSuccess,
    ''' SaveError or Nochanges as the result.
    ''' </summary>
    Private Delegate Sub FormAfterSaveEventHandler(ByRef id As Object, ByVal result As FormSaveResult)
    Private Event FormAfterSave As FormAfterSaveEventHandler

    Private Delegate Sub FormBeforeNewEventHandler()
    Private Event FormBeforeNew As FormBeforeNewEventHandler

    Private Delegate Sub FormBeforeDeleteEventHandler(ByRef id As Object)
    Private Event FormBeforeDelete As FormBeforeDeleteEventHandler

    Private Delegate Sub FormAfterDeleteEventHandler(ByRef id As Object)
    Private Event FormAfterDelete As FormAfterDeleteEventHandler

    ''' <summary>
    ''' Used as the caption of every message box, as the print title and as the start of the print
    ''' document name.
    ''' </summary>
    Private Const mUiName As String = "Evaluation Rekanan"
    ''' <summary>
    ''' Because this is a constant True, the "Data Saved" and "All changes has been saved" boxes are
    ''' always shown.
    ''' </summary>
    Private Const SHOW_SAVE_CONFIRMATION As Boolean = True

    ''' <summary>
    ''' Kept in step with the search panel's visibility by btnQuery_Click.
    ''' </summary>
    Private FILTER_QUERY_MODE As Boolean
    ''' <summary>
    ''' When True, First, Prev, Next and Last skip the save prompt on the detail tab and move at
    ''' once.
    ''' </summary>
    Private DATA_ISLOCKED As Boolean
    Private objFormError As New ErrorProvider

    ''' <summary>
    ''' Rows per page, used for paging and as the divisor for the page count in
    ''' uiMstERekanan_Retrieve. Load sets it from the "page" setting, and Retrieve overrides it when
    ''' bnrow holds a positive number. If it is still 0 at retrieve time, the Mod throws and the
    ''' catch shows the message.
    ''' </summary>
    Friend Page As Integer
    ''' <summary>
    ''' Snapshot of GetDataTableSize taken only in uiMstERekanan_NewData. ConfirmSaveBeforeMove
    ''' compares it with the current size to decide quickly that nothing was edited.
    ''' </summary>
    Private tbl_MstRekananevaluation_Temp_Size As Long

    ''' <summary>
    ''' Holds the rows of the current grid page. DeleteRow removes rows from it directly after the
    ''' server delete succeeds.
    ''' </summary>
    Private tbl_MstRekananevaluation As System.Data.DataTable = CreateTblMstRekananevaluation()
    ''' <summary>
    ''' Holds the one record shown on the detail tab. OpenRowMaster replaces this instance with the
    ''' table returned by the service, so bindings must always be rebuilt against the current
    ''' instance.
    ''' </summary>
    Private tbl_MstRekananevaluation_Temp As System.Data.DataTable = CreateTblMstRekananevaluation()

    ''' <summary>
    ''' Web service proxy for every server call on this form. Load sets its Url and optional Proxy
    ''' before the first call.
    ''' </summary>
    Friend wsDataset As New adm03erek.wsADM03EREK
    Private proxyObject As WebProxy
    Private tbl_MstRekanan As New DataTable

    ''' <summary>
    ''' Shown by uiMstERekanan_OpenRow while a record loads, and hidden in its Finally block.
    ''' </summary>
    Public WithEvents fLoadingIndicator As frmLoading = New frmLoading

    ''' <summary>
    ''' Load fills these from the host's parameter collection only when Browser is set; otherwise
    ''' the defaults stay. _CHANNEL is passed to DataFillPage. The two flags enable the channel
    ''' search controls.
    ''' </summary>
    Private _PROGID As String = ""
    Private _SESSIONID As String = ""
    Private _CHANNEL As String = "ZALRIMEX"
    Private _CHANNEL_CANBE_CHANGED As Boolean = False
    Private _CHANNEL_CANBE_BROWSED As Boolean = False

    ''' <summary>
    ''' An item with a value (point_id) and display text (point_name). The score combo boxes use it
    ''' through ValueMember and DisplayMember.
    ''' </summary>
    Friend Class clsPoint
        Public Property point_id() As String
            Get
                Return m_point_id
            End Get
            Set(ByVal Value As String)
                m_point_id = Value
            End Set
        End Property
        Private m_point_id As String

        Public Property point_name() As String
            Get
                Return m_point_name
            End Get
            Set(ByVal Value As String)
                m_point_name = Value
            End Set
        End Property
        Private m_point_name As String

    End Class

    ''' <summary>
    ''' Scratch reference that AddPoint overwrites on each call. Earlier objects survive because the
    ''' list still holds them.
    ''' </summary>
    Private objPoint As clsPoint
    ''' <summary>
    ''' Master list of score items. Load gives each score combo box its own Clone of it.
    ''' </summary>
    Private Points As New ArrayList

    ''' <summary>
    ''' Fills Points with six items, 0 to 5, whose id and text are equal. Load clears Points first,
    ''' so a second load does not duplicate the items.
    ''' </summary>
    Private Sub TipeQuality()
        AddPoint(Points, "0", "0")
        AddPoint(Points, "1", "1")
        AddPoint(Points, "2", "2")
        AddPoint(Points, "3", "3")
        AddPoint(Points, "4", "4")
        AddPoint(Points, "5", "5")
    End Sub

    ''' <summary>
    ''' Builds the shared column layout for both the grid page table and the single-record table.
    ''' The defaults give rows made by AddNew empty strings and zeros instead of DBNull. Today() and
    ''' Now() are evaluated once, when the table is built, so every new row in that table gets the
    ''' same timestamp.
    ''' </summary>
    Public Shared Function CreateTblMstRekananevaluation() As DataTable
        Dim tbl As DataTable
        tbl = New DataTable
        tbl.Columns.Clear()
        tbl.Columns.Add(New DataColumn("rekananevaluation_id", GetType(System.String)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_descr", GetType(System.String)))
        tbl.Columns.Add(New DataColumn("rekanan_id", GetType(System.String)))
        tbl.Columns.Add(New DataColumn("rekanan_name", GetType(System.String)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_reviewby", GetType(System.String)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_reviewdate", GetType(System.DateTime)))
        ' The eight per-criterion scores are Int64, while the rating below is Decimal because it
        ' is their mean, for example 3.5.
        tbl.Columns.Add(New DataColumn("rekananevaluation_qualitysystem", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_qualityconcern", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_companyhistory", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_pricequality", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_pricenegotiation", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_technicalability", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_capability", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_technicalassistance", GetType(System.Int64)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_rating", GetType(System.Decimal)))

        tbl.Columns.Add(New DataColumn("rekananevaluation_createby", GetType(System.String)))
        tbl.Columns.Add(New DataColumn("rekananevaluation_createdate", GetType(System.DateTime)))
        tbl.Columns.Add(New DataColumn("rowid", GetType(System.String)))

        tbl.Columns("rekananevaluation_id").DefaultValue = ""
        tbl.Columns("rekananevaluation_descr").DefaultValue = ""
        tbl.Columns("rekanan_id").DefaultValue = ""
        tbl.Columns("rekanan_name").DefaultValue = ""
        tbl.Columns("rekananevaluation_reviewby").DefaultValue = ""
        tbl.Columns("rekananevaluation_reviewdate").DefaultValue = Today()
        tbl.Columns("rekananevaluation_qualitysystem").DefaultValue = 0
        tbl.Columns("rekananevaluation_qualityconcern").DefaultValue = 0
        tbl.Columns("rekananevaluation_companyhistory").DefaultValue = 0
        tbl.Columns("rekananevaluation_pricequality").DefaultValue = 0
        tbl.Columns("rekananevaluation_pricenegotiation").DefaultValue = 0
        tbl.Columns("rekananevaluation_technicalability").DefaultValue = 0
        tbl.Columns("rekananevaluation_capability").DefaultValue = 0
        tbl.Columns("rekananevaluation_technicalassistance").DefaultValue = 0
        tbl.Columns("rekananevaluation_rating").DefaultValue = 0

        tbl.Columns("rekananevaluation_createby").DefaultValue = ""
        tbl.Columns("rekananevaluation_createdate").DefaultValue = Now()
        tbl.Columns("rowid").DefaultValue = ""

        Return tbl
    End Function

    ''' <summary>
    ''' Appends one clsPoint to the list passed in and returns that same list, so calls could be
    ''' chained. The caller's list is changed in place.
    ''' </summary>
    Private Function AddPoint(ByRef points As ArrayList, ByVal id As String, ByVal name As String) As ArrayList
        objPoint = New clsPoint
        objPoint.point_id = id
        objPoint.point_name = name
        points.Add(objPoint)
        Return points
    End Function

    ''' <summary>
    ''' Toggles the search panel, mirrors the new state into FILTER_QUERY_MODE and the query
    ''' button's check state, then lets the base class finish.
    ''' </summary>
    Public Overrides Function btnQuery_Click() As Boolean
        PnlDfSearch.Visible = Not (PnlDfSearch.Visible)
        If PnlDfSearch.Visible Then
            FILTER_QUERY_MODE = True
            tbtnQuery.CheckState = CheckState.Checked
        Else
            FILTER_QUERY_MODE = False
            tbtnQuery.CheckState = CheckState.Unchecked
        End If
        Return MyBase.btnQuery_Click()
    End Function

    ''' <summary>
    ''' Opens a blank record on the detail tab. From the list tab it first switches tabs. On the
    ''' detail tab it asks to save pending edits, and a Cancel or a failed save exits with the
    ''' default False and creates nothing.
    ''' </summary>
    Public Overrides Function btnNew_Click() As Boolean
        Dim Message As String

        Me.Cursor = Cursors.WaitCursor
        ' The switch fires ftabMain_Selecting, which runs the save prompt, and then
        ' SelectedIndexChanged, which opens the current row. The NewData call below then replaces
        ' that row with a blank one.
        If ftabMain.SelectedIndex = 0 Then
            ftabMain.SelectedIndex = 1
        Else
            Message = "Data has been changed. " & vbCrLf & "Save data changes ?"
            If Not uiMstERekanan_ConfirmSaveBeforeMove(Message) Then
                Me.Cursor = Cursors.Arrow
                Exit Function
            End If
        End If

        uiMstERekanan_NewData()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnNew_Click()

    End Function

    Public Overrides Function btnLoad_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Retrieve()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnLoad_Click()

    End Function

    ''' <summary>
    ''' uiMstERekanan_FormError returning True stops the save, and this returns True without calling
    ''' the base handler.
    ''' </summary>
    Public Overrides Function btnSave_Click() As Boolean

        If uiMstERekanan_FormError() Then
            Return True
        End If
        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Save()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnSave_Click()

    End Function

    Public Overrides Function btnPrint_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Print()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrint_Click()

    End Function

    Public Overrides Function btnDel_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Delete()

        Me.Cursor = Cursors.Arrow
        Return MyBase.btnDel_Click()

    End Function

    ''' <summary>
    ''' Row add and row delete do no work on this form. InitLayoutUI hides their buttons.
    ''' </summary>
    Public Overrides Function btnRowAdd_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()

    End Function

    Public Overrides Function btnRowDel_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()

    End Function

    Public Overrides Function btnFirst_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_First()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()

    End Function

    Public Overrides Function btnPrev_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Prev()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrev_Click()

    End Function

    Public Overrides Function btnNext_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Next()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnNext_Click()

    End Function

    Public Overrides Function btnLast_Click() As Boolean

        Me.Cursor = Cursors.WaitCursor
        uiMstERekanan_Last()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnLast_Click()

    End Function


    ''' <summary>
    ''' The button is disabled while the page loads so a second click cannot start another retrieve.
    ''' The Finally block re-enables it even when the page-1 guard exits early. Text in bnpage that
    ''' is not a number throws, and the exception message is shown.
    ''' </summary>
    Private Sub bnMovePreviousItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnMovePreviousItem.Click
        'FOR RETRIEVING OTHER PAGE
        Dim exc As Exception

        bnMovePreviousItem.Enabled = False

        Try
            If CInt(Me.bnpage.Text) <= 1 Then
                Exit Sub
            End If
            bnpage.Text = CStr(CInt(Me.bnpage.Text) - 1)
            uiMstERekanan_Retrieve()
        Catch exc
            MsgBox(exc.Message)
        Finally
            bnMovePreviousItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Jumps to page 1. Any exception is caught and ignored, so nothing is shown to the user.
    ''' </summary>
    Private Sub bnMoveFirstItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnMoveFirstItem.Click
        'FOR RETRIEVING FIRST PAGE
        Dim exc As Exception

        bnMoveFirstItem.Enabled = False

        Try
            bnpage.Text = "1"
            uiMstERekanan_Retrieve()
        Catch exc
        Finally
            bnMoveFirstItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Stops at the last page. For example, with bnpage 3 and bntotalPages 3, nothing is retrieved.
    ''' </summary>
    Private Sub bnMoveNextItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnMoveNextItem.Click
        'FOR RETRIEVING OTHER PAGE
        Dim exc As Exception

        bnMoveNextItem.Enabled = False

        Try
            If CInt(bnpage.Text) >= CInt(Me.bntotalPages.Text) Then
                Exit Sub
            End If
            bnpage.Text = CStr(CInt(Me.bnpage.Text) + 1)
            uiMstERekanan_Retrieve()
        Catch exc
            MsgBox(exc.Message)
        Finally
            bnMoveNextItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Copies bntotalPages into bnpage and retrieves that page. Errors are caught and not shown.
    ''' </summary>
    Private Sub bnMoveLastItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnMoveLastItem.Click
        'FOR RETRIEVING LAST PAGE
        Dim exc As Exception

        bnMoveLastItem.Enabled = False

        Try
            bnpage.Text = CStr(CInt(Me.bntotalPages.Text))
            uiMstERekanan_Retrieve()
        Catch exc
        Finally
            bnMoveLastItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the page currently in bnpage.
    ''' </summary>
    Private Sub bnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnRefresh.Click
        'FOR RETRIEVING CURRENT PAGE AGAIN
        Dim exc As Exception

        bnRefresh.Enabled = False

        Try
            uiMstERekanan_Retrieve()
        Catch exc
        Finally
            bnRefresh.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns. The names given here are the keys that the Columns(...) lookups
    ''' below and the Cells("rekananevaluation_id") reads elsewhere depend on. Column order also
    ''' matters, because navigation sets CurrentCell at column index 1.
    ''' </summary>
    Private Function FormatDgvMstRekananevaluation(ByRef objDgv As DataGridView) As Boolean
        objDgv.Columns.Clear()
        With objDgv.Columns
            .AddRange(New DataGridViewColumn() {CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_id", "ID", "rekananevaluation_id", 100), _
                CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekanan_id", "Rekanan", "rekanan_id", 100), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_reviewby", "Review By", "rekananevaluation_reviewby", 100), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_reviewdate", "Review Date", "rekananevaluation_reviewdate", 100), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_qualitysystem", "Q.S", "rekananevaluation_qualitysystem", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_qualityconcern", "Q.C", "rekananevaluation_qualityconcern", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_companyhistory", "C.H", "rekananevaluation_companyhistory", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_pricequality", "P.Q", "rekananevaluation_pricequality", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_pricenegotiation", "P.N", "rekananevaluation_pricenegotiation", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_technicalability", "T.A", "rekananevaluation_technicalability", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_capability", "CA", "rekananevaluation_capability", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_technicalassistance", "T.A", "rekananevaluation_technicalassistance", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_rating", "R", "rekananevaluation_rating", 35), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_createby", "Create By", "rekananevaluation_createby", 100), _
        CreateDataGridViewColumn(New System.Windows.Forms.DataGridViewTextBoxColumn(), "rekananevaluation_createdate", "Create Date", "rekananevaluation_createdate", 100)})
        End With
        ' The grid is a read-only picker; editing happens on tab 1. AutoGenerateColumns False
        ' keeps descr, rekanan_name and rowid out of the grid even though the bound table has
        ' them.
        With objDgv
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .AutoGenerateColumns = False
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .Columns("rekananevaluation_qualitysystem").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_qualityconcern").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_companyhistory").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_pricequality").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_pricenegotiation").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_technicalability").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_capability").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_technicalassistance").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("rekananevaluation_rating").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
    End Function

    ''' <summary>
    ''' Sets the docking and anchoring that let the tab control, search panel and grid resize with
    ''' the form. It also formats the grid and hides the row buttons and their separator.
    ''' </summary>
    Private Function InitLayoutUI() As Boolean
        ' The anchor flags are distinct bits, so adding them gives the same result as combining
        ' them with Or: all four sides.
        ftabMain.Anchor = AnchorStyles.Bottom
        ftabMain.Anchor = ftabMain.Anchor + AnchorStyles.Top
        ftabMain.Anchor = ftabMain.Anchor + AnchorStyles.Right
        ftabMain.Anchor = ftabMain.Anchor + AnchorStyles.Left
        ftabMain.TabPages(1).BackColor = Color.Gainsboro
        PnlDfSearch.Dock = DockStyle.Top
        PnlDfSearch.Visible = False
        PnlDfMain.Dock = DockStyle.Fill
        DgvMstRekananevaluation.Dock = DockStyle.Fill
        FormatDgvMstRekananevaluation(DgvMstRekananevaluation)

        tbtnRowAdd.Visible = False

        tbtnRowDel.Visible = False

        ToolStripSeparator4.Visible = False

    End Function

    ''' <summary>
    ''' Removes every binding on the detail controls. It must run before
    ''' tbl_MstRekananevaluation_Temp is replaced, or the controls keep pointing at the old table.
    ''' No control is bound to qualityconcern; that score is read straight from the table.
    ''' </summary>
    Private Function BindingStop() As Boolean

        obj_Rekananevaluation_id.DataBindings.Clear()
        obj_Rekananevaluation_descr.DataBindings.Clear()
        obj_Rekanan_id.DataBindings.Clear()
        obj_Rekanan_name.DataBindings.Clear()
        obj_Rekananevaluation_reviewby.DataBindings.Clear()
        obj_Rekananevaluation_reviewdate.DataBindings.Clear()
        obj_Rekananevaluation_qualitysystem.DataBindings.Clear()
        obj_Rekananevaluation_companyhistory.DataBindings.Clear()
        obj_Rekananevaluation_pricequality.DataBindings.Clear()
        obj_Rekananevaluation_pricenegotiation.DataBindings.Clear()

        obj_Rekananevaluation_timeline.DataBindings.Clear()
        obj_Rekananevaluation_sizecompany.DataBindings.Clear()
        obj_Rekananevaluation_technicalability.DataBindings.Clear()

        obj_Rekananevaluation_rating.DataBindings.Clear()
        obj_Rekananevaluation_createby.DataBindings.Clear()
        obj_Rekananevaluation_createdate.DataBindings.Clear()
        obj_Rowid.DataBindings.Clear()
        Return True

    End Function

    ''' <summary>
    ''' Binds each detail control's Text to a column of the current tbl_MstRekananevaluation_Temp
    ''' instance. Calling it twice without BindingStop throws, because a property can have only one
    ''' binding.
    ''' </summary>
    Private Function BindingStart() As Boolean
        obj_Rekananevaluation_id.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_id"))
        obj_Rekananevaluation_descr.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_descr"))
        obj_Rekanan_id.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekanan_id"))
        obj_Rekanan_name.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekanan_name"))
        obj_Rekananevaluation_reviewby.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_reviewby"))
        obj_Rekananevaluation_reviewdate.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_reviewdate"))
        obj_Rekananevaluation_qualitysystem.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_qualitysystem"))
        obj_Rekananevaluation_companyhistory.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_companyhistory"))
        obj_Rekananevaluation_pricequality.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_pricequality"))
        obj_Rekananevaluation_pricenegotiation.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_pricenegotiation"))
        ' The control names and columns do not match by name here. timeline edits
        ' technicalability, sizecompany edits capability, and technicalability edits
        ' technicalassistance. Keep this mapping in step with the rating sum and the print list.
        obj_Rekananevaluation_timeline.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_technicalability"))
        obj_Rekananevaluation_sizecompany.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_capability"))
        obj_Rekananevaluation_technicalability.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_technicalassistance"))
        obj_Rekananevaluation_rating.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_rating"))
        obj_Rekananevaluation_createby.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_createby"))
        obj_Rekananevaluation_createdate.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rekananevaluation_createdate"))
        obj_Rowid.DataBindings.Add(New System.Windows.Forms.Binding("Text", tbl_MstRekananevaluation_Temp, "rowid"))
        Return True

    End Function

    ''' <summary>
    ''' Prepares a blank record. It empties the single-record table and adds one row through the
    ''' currency manager, so the bound controls show the column defaults.
    ''' </summary>
    Private Function uiMstERekanan_NewData() As Boolean
        Dim exc As Exception

        RaiseEvent FormBeforeNew()

        tbl_MstRekananevaluation_Temp.Clear()

        ' Commits any edit still pending on the old position before the new row is added.
        Me.BindingContext(tbl_MstRekananevaluation_Temp).EndCurrentEdit()

        Try
            Me.BindingContext(tbl_MstRekananevaluation_Temp).AddNew()
            ' Ends the add so the row stays in the table as an Added row. The size snapshot then
            ' lets ConfirmSaveBeforeMove tell a blank record from an edited one.
            Me.BindingContext(tbl_MstRekananevaluation_Temp).EndCurrentEdit()
            tbl_MstRekananevaluation_Temp_Size = GetDataTableSize(tbl_MstRekananevaluation_Temp)

        Catch exc
            ' Only the exception's Source is shown, not its message.
            MessageBox.Show(exc.Source)

        End Try

    End Function

    ''' <summary>
    ''' Loads one page of evaluations into the grid. The filter condition stays an empty string.
    ''' </summary>
    Private Function uiMstERekanan_Retrieve() As Boolean
        Dim condition As String = ""
        Dim records As Integer
        Dim rows As Integer

        Dim search As String = ""
        Dim exc As Exception

        records = 0

        condition = search

        Try
            ' A positive bnrow becomes the new page size. Zero or a negative value keeps the
            ' current Page. Text that is not a number shows the integer-only message, and the
            ' retrieve still goes ahead with the old Page.
            If CInt(bnrow.Text) > 0 Then
                records = CInt(bnrow.Text)
            Else
                records = 0
            End If
        Catch exc
            MessageBox.Show("Batasan hanya bisa diisi bilangan bulat. Misalnya 1 s/d 1000" & vbCrLf & exc.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        tbl_MstRekananevaluation.Clear()

        Try
            If records > 0 Then
                Page = records
            End If

            ' Passes the current page number from bnpage and the page size Page. The grid table is
            ' cleared just before, so a failure leaves the grid empty.
            DataFillPage(tbl_MstRekananevaluation, "adm03_MstRekananevaluation_SelectBYWS", condition, CInt(bnpage.Text), Page, _CHANNEL)
            If tbl_MstRekananevaluation.Rows.Count > 0 Then
                ' Every returned row carries the total row count in a "rows" column, so the first
                ' row is enough. On an empty page, rows stays 0.
                rows = CInt(tbl_MstRekananevaluation.Rows(0).Item("rows"))
            End If
            DgvMstRekananevaluation.DataSource = tbl_MstRekananevaluation
            ' Rounds the page count up. With 45 rows and a Page of 20, 45 Mod 20 is 5, so the
            ' count is Floor(2.25)+1 = 3. With 40 rows it is 40/20 = 2. With 0 rows it is "0".
            bntotalPages.Text = IIf(rows Mod Page > 0, Math.Floor(rows / Page) + 1, rows / Page)
            FormatToolbarList()

        Catch exc
            MsgBox(exc.Message)

        End Try

    End Function

    ''' <summary>
    ''' Sends the detail record's changes to the service. FormAfterSave is raised for all three
    ''' outcomes: success, error and no changes.
    ''' </summary>
    Private Function uiMstERekanan_Save() As Boolean
        Dim ds As New DataSet
        Dim tbl As DataTable
        Dim result As FormSaveResult
        Dim Id As Object = New Object
        Dim isSuccess As Boolean

        Me.Cursor = Cursors.WaitCursor

        RaiseEvent FormBeforeSave(Id)

        ' Pushes any value still being typed into the bound row. Without this, GetChanges could
        ' miss the last edit.
        Me.BindingContext(tbl_MstRekananevaluation_Temp).EndCurrentEdit()

        ' GetChanges returns Nothing when nothing changed since the last AcceptChanges, which
        ' leads to the Nochanges branch.
        tbl = tbl_MstRekananevaluation_Temp.GetChanges

        If Not tbl Is Nothing Then
            Try
                ' The single-record table keeps its record at row 0, and its id is passed to the
                ' service separately from the data set.
                Id = tbl_MstRekananevaluation_Temp.Rows(0)("rekananevaluation_id")

                If Not tbl Is Nothing Then
                    ds.Tables.Add(tbl)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstRekananevaluation_Temp"
                End If

                ' A False return is turned into an exception so the catch reports it and sets
                ' SaveError.
                isSuccess = wsDataset.uiMstERekanan_Save(Id, ds, Me.UserName)
                If Not isSuccess Then Throw New Exception("Cannot Save Data")
                If Not tbl Is Nothing Then
                    tbl_MstRekananevaluation_Temp.Clear()
                    ' The table is cleared and refilled from the data set used in the call.
                    ' AcceptChanges then marks everything unchanged, so the next GetChanges
                    ' returns Nothing until the user edits again. The grid page table is not
                    ' refreshed here.
                    tbl_MstRekananevaluation_Temp.Merge(ds.Tables("tbl_MstRekananevaluation_Temp"))
                    tbl_MstRekananevaluation_Temp.AcceptChanges()
                End If
                result = FormSaveResult.SaveSuccess
                If SHOW_SAVE_CONFIRMATION Then
                    MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch exc As Exception
                result = FormSaveResult.SaveError
                MessageBox.Show("Data Cannot Be Saved" & vbCrLf & exc.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try

        Else
            result = FormSaveResult.Nochanges
            If SHOW_SAVE_CONFIRMATION Then
                MessageBox.Show("All changes has been saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        RaiseEvent FormAfterSave(Id, result)

        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Builds a plain-text report of the detail tab and shows it in a print preview.
    ''' </summary>
    Private Function uiMstERekanan_Print() As Boolean
        Dim doc As New Printing.PrintDocument
        Dim dlg As New PrintPreviewDialog
        ' The controls are listed in pairs: a caption, then its value. The loop below steps by 2
        ' and reads i and i+1, so the list must keep an even length. The 30 controls give 15
        ' lines.
        Dim fields() As Control = {lbl_Rekananevaluation_id, obj_Rekananevaluation_id, lbl_Rekanan_id, obj_Rekanan_name, lbl_Rekananevaluation_reviewby, obj_Rekananevaluation_reviewby, lbl_Rekananevaluation_reviewdate, obj_Rekananevaluation_reviewdate, Label23, obj_Rekananevaluation_descr, _
            lbl_Rekananevaluation_qualitysystem, obj_Rekananevaluation_qualitysystem, lbl_Rekananevaluation_companyhistory, obj_Rekananevaluation_companyhistory, lbl_Rekananevaluation_pricequality, obj_Rekananevaluation_pricequality, lbl_Rekananevaluation_pricenegotiation, obj_Rekananevaluation_pricenegotiation, _
            lbl_Rekananevaluation_timeline, obj_Rekananevaluation_timeline, lbl_Rekananevaluation_capability, obj_Rekananevaluation_sizecompany, lbl_Rekananevaluation_technicalability, obj_Rekananevaluation_technicalability, lbl_Rekananevaluation_rating, obj_Rekananevaluation_rating, lbl_Rekananevaluation_createby, obj_Rekananevaluation_createby, lbl_Rekananevaluation_createdate, obj_Rekananevaluation_createdate}
        Dim text As String = mUiName & vbCrLf & vbCrLf
        Dim i As Integer

        For i = 0 To fields.Length - 1 Step 2
            text = text & fields(i).Text & " : " & fields(i + 1).Text & vbCrLf
        Next
        ' Adds the rating verdict text that lblPoint_TextChanged sets.
        text = text & lblValue.Text

        doc.DocumentName = mUiName & " " & obj_Rekananevaluation_id.Text
        ' The whole text is drawn at the top-left of the margins on one page. HasMorePages stays
        ' False, so no second page is ever produced.
        AddHandler doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs) e.Graphics.DrawString(text, Me.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)
        dlg.Document = doc
        dlg.ShowDialog(Me)
        Return True
    End Function

    ''' <summary>
    ''' Deletes the grid's current evaluation after a Yes/No confirmation. FormBeforeDelete and
    ''' FormAfterDelete are raised whether or not a row was deleted.
    ''' </summary>
    Private Function uiMstERekanan_Delete() As Boolean
        Dim Id As Object = New Object
        Dim Result As String = ""

        Me.Cursor = Cursors.WaitCursor
        RaiseEvent FormBeforeDelete(Id)

        Me.Cursor = Cursors.WaitCursor
        If Not DgvMstRekananevaluation.CurrentRow Is Nothing Then
            Result = MessageBox.Show("Are you sure want to delete data ?", mUiName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = vbYes Then
                uiMstERekanan_DeleteRow(DgvMstRekananevaluation.CurrentRow.Index)
            End If
        End If

        RaiseEvent FormAfterDelete(Id)
        Me.Cursor = Cursors.Arrow

    End Function

    ''' <summary>
    ''' Deletes one evaluation on the server, then opens a neighbouring row so the detail tab stays
    ''' filled. The id is read from the grid before any row is removed.
    ''' </summary>
    Private Function uiMstERekanan_DeleteRow(ByVal rowIndex As Integer) As Boolean
        Dim rowIndexs As Integer
        Dim id As String = CStr(Me.DgvMstRekananevaluation.Rows(rowIndex).Cells("rekananevaluation_id").Value)

        Try
            Dim exOleDb As OleDbException
            Dim exc As Exception

            Try
                wsDataset.uiMstERekanan_DeleteRow(id, Me.UserName)

                ' With row 0 deleted, row 1 is opened before the removal. With the last row
                ' deleted, the row before it is opened. With a middle row deleted, say index 2 of
                ' 5, the row is removed first, and opening index 2 then shows what was index 3.
                If Me.DgvMstRekananevaluation.Rows.Count > 1 Then
                    'Proses membuat index setelah delete selesai
                    If rowIndex = 0 Then
                        rowIndexs = rowIndex + 1
                        uiMstERekanan_OpenRow(rowIndexs)
                        tbl_MstRekananevaluation.Rows.RemoveAt(rowIndex)
                    ElseIf rowIndex = DgvMstRekananevaluation.Rows.Count - 1 Then
                        rowIndexs = rowIndex - 1
                        uiMstERekanan_OpenRow(rowIndexs)
                        tbl_MstRekananevaluation.Rows.RemoveAt(rowIndex)
                    Else
                        tbl_MstRekananevaluation.Rows.RemoveAt(rowIndex)
                        uiMstERekanan_OpenRow(rowIndex)
                    End If
                Else
                    ' Deleting the only row leaves nothing to open, so the detail table is just
                    ' emptied.
                    tbl_MstRekananevaluation_Temp.Clear()
                    tbl_MstRekananevaluation.Rows.RemoveAt(rowIndex)
                End If
            Catch exOleDb
                ' The more specific OleDbException is caught before the general Exception. Both
                ' are shown, and the local grid rows stay untouched when the server call fails.
                MessageBox.Show(exOleDb.Message, "OLE DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch exc
                MessageBox.Show(exc.Message)
            Finally

            End Try
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Loads the evaluation at the given grid row into the detail tab. An empty channel id is
    ''' passed to the master load. Errors are shown here rather than passed on, and FormAfterOpenRow
    ''' is still raised after a failure.
    ''' </summary>
    Private Function uiMstERekanan_OpenRow(ByVal rowIndex As Integer) As Boolean
        Dim Channel_id As String = ""
        Dim Id As String = CStr(Me.DgvMstRekananevaluation.Rows(rowIndex).Cells("rekananevaluation_id").Value)

        Me.Cursor = Cursors.WaitCursor

        RaiseEvent FormBeforeOpenRow(Id)

        fLoadingIndicator.Show()

        Try
            uiMstERekanan_OpenRowMaster(Channel_id, Id)
        Catch exc As Exception
            MessageBox.Show(exc.Message, "Evaluation Rekanan: uiMstERekanan_OpenRow()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            fLoadingIndicator.Hide()

        End Try

        RaiseEvent FormAfterOpenRow(Id)
        Me.Cursor = Cursors.Arrow
        Return True
    End Function

    ''' <summary>
    ''' Unbinds the controls, lets the service fill a data set, takes its
    ''' "tbl_MstRekananevaluation_Temp" table as the new single-record table, and rebinds. If the
    ''' service throws, the controls stay unbound. The exception is re-thrown with this method's
    ''' name added for OpenRow to show.
    ''' </summary>
    Private Function uiMstERekanan_OpenRowMaster(ByVal channel_id As String, ByVal rekananevaluation_id As String) As Boolean
        Dim ds As New DataSet
        tbl_MstRekananevaluation_Temp.Clear()
        fLoadingIndicator.SetMessage("Loading Open Data Master")
        fLoadingIndicator.Refresh()
        Try
            BindingStop()
            wsDataset.uiMstERekanan_OpenRowMaster(ds, channel_id, rekananevaluation_id)
            tbl_MstRekananevaluation_Temp = ds.Tables("tbl_MstRekananevaluation_Temp")
            BindingStart()
        Catch exc As Exception
            Throw New Exception("Evaluation Rekanan: uiMstERekanan_OpenRowMaster()" & vbCrLf & exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Moves the grid selection to the first row. On the detail tab it first offers to save, unless
    ''' DATA_ISLOCKED is set. An empty grid exits with the default False.
    ''' </summary>
    Private Function uiMstERekanan_First() As Boolean
        Dim tabIndex As Integer
        Dim okay As Boolean
        Dim Message As String

        tabIndex = ftabMain.SelectedIndex

        Message = "Data has been changed. " & vbCrLf & "Save data changes before move to first record ?"

        If DgvMstRekananevaluation.Rows.Count <= 0 Then Exit Function

        If tabIndex = 1 Then
            If DATA_ISLOCKED Then
                okay = True
            Else
                okay = uiMstERekanan_ConfirmSaveBeforeMove(Message)
            End If
        Else
            okay = True
        End If
        If okay = True Then
            ' Setting CurrentCell moves the grid's row. RefreshPosition then reloads the detail
            ' only when tab 1 is showing.
            DgvMstRekananevaluation.CurrentCell = DgvMstRekananevaluation.Item(1, 0)
            uiMstERekanan_RefreshPosition()
        End If
    End Function

    ''' <summary>
    ''' Moves one row up. At row 0 it does nothing after the prompt.
    ''' </summary>
    Private Function uiMstERekanan_Prev() As Boolean
        Dim tabIndex As Integer
        Dim okay As Boolean
        Dim Message As String

        tabIndex = ftabMain.SelectedIndex
        Message = "Data has been changed. " & vbCrLf & "Save data changes before move to previous record ?"

        If DgvMstRekananevaluation.Rows.Count <= 0 Then Exit Function

        If tabIndex = 1 Then
            If DATA_ISLOCKED Then
                okay = True
            Else
                okay = uiMstERekanan_ConfirmSaveBeforeMove(Message)
            End If
        Else
            okay = True
        End If
        If okay = True Then
            If DgvMstRekananevaluation.CurrentCell.RowIndex > 0 Then
                DgvMstRekananevaluation.CurrentCell = DgvMstRekananevaluation.Item(1, DgvMstRekananevaluation.CurrentCell.RowIndex - 1)
                uiMstERekanan_RefreshPosition()
            End If
        End If
    End Function

    ''' <summary>
    ''' Moves one row down. On the last row it does nothing after the prompt.
    ''' </summary>
    Private Function uiMstERekanan_Next() As Boolean
        Dim tabIndex As Integer
        Dim okay As Boolean
        Dim Message As String

        tabIndex = ftabMain.SelectedIndex
        Message = "Data has been changed. " & vbCrLf & "Save data changes before move to next record ?"

        If DgvMstRekananevaluation.Rows.Count <= 0 Then Exit Function

        If tabIndex = 1 Then
            If DATA_ISLOCKED Then
                okay = True
            Else
                okay = uiMstERekanan_ConfirmSaveBeforeMove(Message)
            End If
        Else
            okay = True
        End If
        If okay = True Then
            If DgvMstRekananevaluation.CurrentCell.RowIndex < DgvMstRekananevaluation.Rows.Count - 1 Then
                DgvMstRekananevaluation.CurrentCell = DgvMstRekananevaluation.Item(1, DgvMstRekananevaluation.CurrentCell.RowIndex + 1)
                uiMstERekanan_RefreshPosition()
            End If
        End If
    End Function

    ''' <summary>
    ''' Moves to the last grid row, with the same prompt rules as uiMstERekanan_First.
    ''' </summary>
    Private Function uiMstERekanan_Last() As Boolean
        Dim tabIndex As Integer
        Dim okay As Boolean
        Dim Message As String

        tabIndex = ftabMain.SelectedIndex
        Message = "Data has been changed. " & vbCrLf & "Save data changes before move to next record ?"

        If DgvMstRekananevaluation.Rows.Count <= 0 Then Exit Function

        If tabIndex = 1 Then
            If DATA_ISLOCKED Then
                okay = True
            Else
                okay = uiMstERekanan_ConfirmSaveBeforeMove(Message)
            End If
        Else
            okay = True
        End If
        If okay = True Then
            DgvMstRekananevaluation.CurrentCell = DgvMstRekananevaluation.Item(1, DgvMstRekananevaluation.Rows.Count - 1)
            uiMstERekanan_RefreshPosition()
        End If
    End Function

    ''' <summary>
    ''' Keeps the detail tab in step with the grid's current row. On the list tab nothing loads
    ''' until the user switches to tab 1.
    ''' </summary>
    Private Function uiMstERekanan_RefreshPosition() As Boolean
        Dim tabIndex As Integer

        tabIndex = ftabMain.SelectedIndex
        If tabIndex = 1 Then
            uiMstERekanan_OpenRow(DgvMstRekananevaluation.CurrentRow.Index)
        End If

    End Function

    ''' <summary>
    ''' Returns True when the caller may leave the current record and False when it must stay. Yes
    ''' saves, returning True on success and False on failure. No returns True and leaves the edits
    ''' to be overwritten by the next load. Cancel returns False.
    ''' </summary>
    Private Function uiMstERekanan_ConfirmSaveBeforeMove(ByVal Message As String) As Boolean
        Dim tbl As DataTable
        Dim result As FormSaveResult
        Dim Id As Object = New Object
        Dim dsResult As DataSet
        Dim okay, isSuccess As Boolean
        Dim res As DialogResult

        isSuccess = True
        dsResult = New DataSet

        okay = False

        Me.BindingContext(tbl_MstRekananevaluation_Temp).EndCurrentEdit()

        ' The quick check uses the snapshot taken in NewData. For example, when a blank record is
        ' untouched, the sizes match and the caller moves on without a prompt.
        If GetDataTableSize(tbl_MstRekananevaluation_Temp) = tbl_MstRekananevaluation_Temp_Size Then
            okay = False
            Return True
        End If

        okay = True


        ' okay is already True at this point, so this block is always entered.
        If Not Me.DgvMstRekananevaluation.CurrentCell Is Nothing Or okay Then

            Me.BindingContext(tbl_MstRekananevaluation_Temp).EndCurrentEdit()

            tbl = tbl_MstRekananevaluation_Temp.GetChanges

            If Not tbl Is Nothing Then
                res = MessageBox.Show(Message, mUiName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case res
                    Case Windows.Forms.DialogResult.Yes
                        ' Same save sequence as uiMstERekanan_Save, except that success or failure
                        ' decides whether the move may go on.
                        RaiseEvent FormBeforeSave(Id)
                        Try
                            Id = tbl_MstRekananevaluation_Temp.Rows(0)("rekananevaluation_id")
                            If Not tbl Is Nothing Then
                                dsResult.Tables.Add(tbl)
                                dsResult.Tables(dsResult.Tables.Count - 1).TableName = "tbl_MstRekananevaluation_Temp"
                            End If

                            isSuccess = wsDataset.uiMstERekanan_Save(Id, dsResult, Me.UserName)

                            If Not isSuccess Then Throw New Exception("Cannot Save Data")
                            If Not tbl Is Nothing Then
                                tbl_MstRekananevaluation_Temp.Clear()
                                tbl_MstRekananevaluation_Temp.Merge(dsResult.Tables("tbl_MstRekananevaluation_Temp"))
                                tbl_MstRekananevaluation_Temp.AcceptChanges()
                            End If
                            result = FormSaveResult.SaveSuccess
                            If SHOW_SAVE_CONFIRMATION Then
                                MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            okay = True

                        Catch exc As Exception
                            result = FormSaveResult.SaveError
                            MessageBox.Show("Data Cannot Be Saved" & vbCrLf & exc.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            okay = False
                        Finally
                        End Try
                        RaiseEvent FormAfterSave(Id, result)
                    Case Windows.Forms.DialogResult.No
                        okay = True
                    Case Windows.Forms.DialogResult.Cancel
                        okay = False
                End Select

            Else
                okay = True
            End If
        End If
        Return okay
    End Function

    ''' <summary>
    ''' Returns True when the form has an error that should block saving. Nothing in the Try can
    ''' throw, so it returns False and the save always goes ahead.
    ''' </summary>
    Private Function uiMstERekanan_FormError() As Boolean

        Dim exc As Exception
        Try

        Catch exc
            MessageBox.Show(exc.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True


        End Try
        Return False

    End Function

    ''' <summary>
    ''' Shows the paging toolbar and enables each move button according to the current page and the
    ''' page count. For example, with page 1 of 3, Next and Last are enabled and First and Previous
    ''' are disabled.
    ''' </summary>
    Private Function FormatToolbarList() As Boolean

        bnList.Visible = True
        bnpage.Enabled = True
        bntotalPages.Enabled = True
        bnRefresh.Enabled = True

        ' A page number of 0 is treated as page 1 before the comparisons below.
        If bnList.Items("bnpage").Text = 0 Then
            bnList.Items("bnpage").Text = 1
        End If

        'IF RECORD IS IN THE LAST PAGE THEN DISABLE MoveLastItem,MoveNextItem,MoveLastItem
        If CInt(bntotalPages.Text) = CInt(Me.bnpage.Text) Then
            bnMoveLastItem.Enabled = False
            bnMoveNextItem.Enabled = False
            bnMoveLastItem.Enabled = False
        Else
            bnMoveLastItem.Enabled = True
            bnMoveNextItem.Enabled = True
            bnMoveLastItem.Enabled = True
        End If

        'IF PAGE > 1 THEN ENABLE MovePreviousItem,MoveFirstItem
        If CInt(bnpage.Text) > 1 Then
            bnMovePreviousItem.Enabled = True
            bnMoveFirstItem.Enabled = True
        Else
            bnMovePreviousItem.Enabled = False
            bnMoveFirstItem.Enabled = False
        End If
    End Function

    ''' <summary>
    ''' Opens the shared lookup dialog with the given procedure, criteria, format string and
    ''' channel. On a pick, it copies the chosen id and name into the ByRef arguments and returns
    ''' True. Cancel or any error returns False and leaves both arguments unchanged.
    ''' </summary>
    Private Function dlgPage_Open(ByRef id As String, ByRef name As String, ByVal storeprocedure As String, ByVal criteria As String, ByVal formatstring As String, ByVal channel_id As String) As Boolean
        Dim dlg As New dlgPage
        Dim obj As Object
        Dim arr As New Collection

        Try
            dlg.ShowInTaskbar = False
            dlg.StartPosition = FormStartPosition.CenterParent
            dlg.MinimizeBox = False
            dlg.MaximizeBox = False

            dlg.dlgSetChannelid(channel_id)
            dlg.dlgSetStoreProcedure(storeprocedure)
            dlg.dlgSetCriteria(criteria)
            dlg.dlgSetFormatString(formatstring)

            obj = dlg.OpenDialog(Me, Me, "")
            If Not (obj Is Nothing) Then
                arr = obj
                ' The returned Collection is 1-based, so items 2 and 3 hold the picked id and
                ' name.
                id = CStr(arr(2))
                name = CStr(arr(3))
            Else
                Return False
            End If
        Catch exc As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Sets up the form. It reads host parameters, rebuilds the score list, points the web service
    ''' at its URL and proxy, lays out the controls, fills the score combo boxes and binds the
    ''' detail controls.
    ''' </summary>
    Private Sub uiMstERekanan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myCollection As New Collection

        If Not (Browser Is Nothing) Then
            myCollection = GetParameterCollection(Parameter)
            _PROGID = GetValueFromParameter(myCollection, "PROGID")
            _SESSIONID = GetValueFromParameter(myCollection, "SESSIONID")
            _CHANNEL = GetValueFromParameter(myCollection, "CHANNEL")
            _CHANNEL_CANBE_CHANGED = GetBolValueFromParameter(myCollection, "CHANNEL_CANBE_CHANGED")
            _CHANNEL_CANBE_BROWSED = GetBolValueFromParameter(myCollection, "CHANNEL_CANBE_BROWSED")
        End If

        Points.Clear()
        TipeQuality()

        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Application.ProductName <> "RenbeLix") Then
            ' Page is read from the "page" setting only under this condition. Otherwise it stays 0
            ' until a positive bnrow supplies it at retrieve time.
            Page = CInt(GetSetting("page"))
        End If

        wsDataset.Url = ServiceUrl
        FormatToolbarList()

        ' The proxy value "noproxy" means the service is called directly. Any other value builds a
        ' proxy from proxyip and proxyport, bypassed for local addresses.
        If proxy <> "noproxy" Then
            proxyObject = New WebProxy(proxyip, CInt(proxyport))
            proxyObject.BypassProxyOnLocal = True
            wsDataset.Proxy = proxyObject
        End If

        InitLayoutUI()

        DgvMstRekananevaluation.DataSource = tbl_MstRekananevaluation

        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Application.ProductName <> "RenbeLix") Then
            MergeProgramSetting(_PROGID)

            ' Each combo box gets its own shallow Clone of Points. The clsPoint items are shared,
            ' but each combo box has its own list and so its own currency manager; with one shared
            ' list, picking a score in one box would move all the others.
            obj_Rekananevaluation_qualitysystem.DataSource = Points.Clone

            obj_Rekananevaluation_qualitysystem.DisplayMember = "point_name"
            obj_Rekananevaluation_qualitysystem.ValueMember = "point_id"

            obj_Rekananevaluation_companyhistory.DataSource = Points.Clone

            obj_Rekananevaluation_companyhistory.DisplayMember = "point_name"
            obj_Rekananevaluation_companyhistory.ValueMember = "point_id"


            obj_Rekananevaluation_pricequality.DataSource = Points.Clone

            obj_Rekananevaluation_pricequality.DisplayMember = "point_name"
            obj_Rekananevaluation_pricequality.ValueMember = "point_id"

            obj_Rekananevaluation_pricenegotiation.DataSource = Points.Clone

            obj_Rekananevaluation_pricenegotiation.DisplayMember = "point_name"
            obj_Rekananevaluation_pricenegotiation.ValueMember = "point_id"


            obj_Rekananevaluation_timeline.DataSource = Points.Clone

            obj_Rekananevaluation_timeline.DisplayMember = "point_name"
            obj_Rekananevaluation_timeline.ValueMember = "point_id"

            obj_Rekananevaluation_sizecompany.DataSource = Points.Clone

            obj_Rekananevaluation_sizecompany.DisplayMember = "point_name"
            obj_Rekananevaluation_sizecompany.ValueMember = "point_id"

            obj_Rekananevaluation_technicalability.DataSource = Points.Clone

            obj_Rekananevaluation_technicalability.DisplayMember = "point_name"
            obj_Rekananevaluation_technicalability.ValueMember = "point_id"

        End If

        ' BindingStop runs first so BindingStart never adds a second binding to a property that is
        ' already bound.
        Call BindingStop()

        Call BindingStart()

        ' The toolbar starts in the list-tab state, matching case 0 of
        ' ftabMain_SelectedIndexChanged.
        tbtnSave.Enabled = False

        tbtnDel.Enabled = False

        tbtnLoad.Enabled = True

        tbtnRowAdd.Enabled = False

        tbtnRowDel.Enabled = False

        tbtnQuery.Enabled = True

        ' The channel search controls follow the two flags read from the host parameters, which
        ' default to False.
        chkSearchChannel.Enabled = _CHANNEL_CANBE_CHANGED

        cboSearchChannel.Enabled = _CHANNEL_CANBE_BROWSED

        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Application.ProductName <> "RenbeLix") Then

        End If
    End Sub

    ''' <summary>
    ''' Swaps the toolbar between browsing (tab 0) and editing (tab 1). On entering tab 1 it loads
    ''' the grid's current row, or starts a blank record when the grid has no current row.
    ''' </summary>
    Private Sub ftabMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ftabMain.SelectedIndexChanged

        Select Case ftabMain.SelectedIndex
            Case 0
                tbtnSave.Enabled = False
                tbtnDel.Enabled = False
                tbtnLoad.Enabled = True
                tbtnQuery.Enabled = True
                tbtnRowAdd.Enabled = False
                tbtnRowDel.Enabled = False
                ftabMain.TabPages(0).BackColor = Color.White
                ftabMain.TabPages(1).BackColor = Color.Gainsboro
            Case 1
                tbtnSave.Enabled = True

                tbtnDel.Enabled = True
                tbtnLoad.Enabled = False
                tbtnQuery.Enabled = False
                tbtnRowAdd.Enabled = True
                tbtnRowDel.Enabled = True
                ftabMain.TabPages(0).BackColor = Color.Gainsboro
                ftabMain.TabPages(1).BackColor = Color.White

                If Not DgvMstRekananevaluation.CurrentRow Is Nothing Then
                    uiMstERekanan_OpenRow(DgvMstRekananevaluation.CurrentRow.Index)
                Else
                    uiMstERekanan_NewData()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' This runs before the switch, so SelectedIndex is still the tab being left. The save prompt
    ''' runs only when leaving tab 0. Cancelling it keeps the user on that tab, and leaving tab 1 is
    ''' never blocked here.
    ''' </summary>
    Private Sub ftabMain_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles ftabMain.Selecting
        Dim okay As Boolean
        Dim Message As String

        Select Case ftabMain.SelectedIndex
            Case 0
                Message = "Data has been changed. " & vbCrLf & "Save data changes ?"
                okay = uiMstERekanan_ConfirmSaveBeforeMove(Message)
                If Not okay Then e.Cancel = True
            Case 1
        End Select

    End Sub

    ''' <summary>
    ''' Header cells report negative indexes and are ignored. Double-clicking a data cell opens the
    ''' detail tab, which then loads that row.
    ''' </summary>
    Private Sub DgvMstRekananevaluation_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstRekananevaluation.CellDoubleClick
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then
            Exit Sub
        End If

        If Not DgvMstRekananevaluation.CurrentRow Is Nothing Then
            ftabMain.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the rating whenever any score drop-down closes. The rating is the mean of the
    ''' seven combo scores plus qualityconcern, read from the single-record table. For example,
    ''' 4+3+5+2+4+3+4 with qualityconcern 3 sums to 28, and 28/8 gives "3.50".
    ''' </summary>
    Private Sub obj_Rekananevaluation_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Rekananevaluation_technicalability.DropDownClosed, obj_Rekananevaluation_qualitysystem.DropDownClosed, obj_Rekananevaluation_pricequality.DropDownClosed, obj_Rekananevaluation_pricenegotiation.DropDownClosed, obj_Rekananevaluation_companyhistory.DropDownClosed, obj_Rekananevaluation_sizecompany.DropDownClosed, obj_Rekananevaluation_timeline.DropDownClosed
        Dim qualitysystem As Integer
        Dim pricequality As Integer
        Dim pricenegotiation As Integer
        Dim companyhistory As Integer
        Dim technicalability As Integer
        Dim timeline As Integer

        Dim cmbc As ComboBox
        Dim val As String
        cmbc = CType(sender, ComboBox)

        ' CInt of a missing SelectedValue gives 0, so a box with no selection counts as a 0 score.
        qualitysystem = CInt(obj_Rekananevaluation_qualitysystem.SelectedValue)
        companyhistory = CInt(obj_Rekananevaluation_companyhistory.SelectedValue)
        pricenegotiation = CInt(obj_Rekananevaluation_pricenegotiation.SelectedValue)
        pricequality = CInt(obj_Rekananevaluation_pricequality.SelectedValue)
        Dim qualityconcern As Integer
        timeline = CInt(obj_Rekananevaluation_timeline.SelectedValue)
        technicalability = CInt(obj_Rekananevaluation_technicalability.SelectedValue)
        Dim sizecompany As Integer
        sizecompany = CInt(obj_Rekananevaluation_sizecompany.SelectedValue)
        Try
            If Not cmbc.SelectedValue Is Nothing Then
                val = cmbc.SelectedValue.ToString()

                ' Skips the update when the value is a DataRowView's type name rather than a point
                ' id.
                If val <> "System.Data.DataRowView" Then
                    qualityconcern = CInt(tbl_MstRekananevaluation_Temp.Rows(0)("rekananevaluation_qualityconcern"))
                    ' "/" is floating-point division in VB, so halves survive into the two-decimal
                    ' text. The bound rating column takes the value at the next EndCurrentEdit.
                    ' Any exception is ignored and leaves the rating as it was.
                    obj_Rekananevaluation_rating.Text = String.Format("{0:#,##0.00}", (sizecompany + qualitysystem + companyhistory + pricenegotiation + pricequality + timeline + technicalability + qualityconcern) / 8)
                End If
            End If
        Catch exc As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the rating text to lblPoint so that its TextChanged handler can update the verdict.
    ''' </summary>
    Private Sub obj_Rekananevaluation_rating_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Rekananevaluation_rating.TextChanged
        Me.lblPoint.Text = CType(sender, TextBox).Text
    End Sub

    ''' <summary>
    ''' Turns the rating into a verdict and colour. CInt rounds half to even, so "3.50" becomes 4
    ''' ("Good") and "2.50" becomes 2 ("Poor"). Empty text counts as 0, and a value outside 0 to 5
    ''' leaves lblValue unchanged.
    ''' </summary>
    Private Sub lblPoint_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPoint.TextChanged
        Dim lb As Label
        lb = CType(sender, Label)

        Select Case CInt(IsEmptyText(lb.Text, "0"))
            Case 0
                lblValue.Text = "Negative"
                lblValue.ForeColor = Color.Gainsboro
            Case 1
                lblValue.Text = "Very Poor"
                lblValue.ForeColor = Color.Red
            Case 2
                lblValue.Text = "Poor"
                lblValue.ForeColor = Color.Orange
            Case 3
                lblValue.Text = "Average"
                lblValue.ForeColor = Color.Gold
            Case 4
                lblValue.Text = "Good"
                lblValue.ForeColor = Color.GreenYellow
            Case 5
                lblValue.Text = "Very Good"
                lblValue.ForeColor = Color.Lime
        End Select
    End Sub
    ''' <summary>
    ''' Picks a rekanan from the lookup dialog. The id and name boxes change only on a successful
    ''' pick, and their bindings carry the values into the single-record table.
    ''' </summary>
    Private Sub btn_Rekanan_id_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Rekanan_id.Click

        Dim rekanan_id As String = ""
        Dim rekanan_name As String = ""

        If dlgPage_Open(rekanan_id, rekanan_name, "adm03_MstRekanan_SelectWPage", "", "rekanan_id,ID|rekanan_name,Rekanan", "") Then
            obj_Rekanan_id.Text = rekanan_id
            obj_Rekanan_name.Text = rekanan_name
        End If

    End Sub

End Class
