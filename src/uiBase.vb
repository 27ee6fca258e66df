' The framework's base screen. The host program (the Browser) names the screen it hosts
' "MainControl" and hands it Browser, Parameter and UserName; without a host they stay empty.
Imports System.Net

Public Class uiBase
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents tbrMain As New ToolStrip
    Friend WithEvents tbtnNew As New ToolStripButton("New")
    Friend WithEvents tbtnLoad As New ToolStripButton("Load")
    Friend WithEvents tbtnSave As New ToolStripButton("Save")
    Friend WithEvents tbtnDel As New ToolStripButton("Delete")
    Friend WithEvents tbtnPrint As New ToolStripButton("Print")
    Friend WithEvents tbtnQuery As New ToolStripButton("Query")
    Friend WithEvents tbtnFirst As New ToolStripButton("First")
    Friend WithEvents tbtnPrev As New ToolStripButton("Prev")
    Friend WithEvents tbtnNext As New ToolStripButton("Next")
    Friend WithEvents tbtnLast As New ToolStripButton("Last")
    Friend WithEvents ToolStripSeparator4 As New ToolStripSeparator
    Friend WithEvents tbtnRowAdd As New ToolStripButton("Add Row")
    Friend WithEvents tbtnRowDel As New ToolStripButton("Delete Row")

    Friend tbl_MstSetting As New DataTable("tbl_MstSetting")
    Friend tbl_MstSettingProgram As New DataTable("tbl_MstSettingProgram")

    Public Browser As Object
    Public Parameter As String = ""
    Public UserName As String = ""

    Public Sub New()
        Dim ds As New DataSet("setting")

        tbrMain.Items.AddRange(New ToolStripItem() {tbtnNew, tbtnLoad, tbtnSave, tbtnDel, tbtnPrint, New ToolStripSeparator, tbtnQuery, New ToolStripSeparator, tbtnFirst, tbtnPrev, tbtnNext, tbtnLast, ToolStripSeparator4, tbtnRowAdd, tbtnRowDel})
        Controls.Add(tbrMain)
        Size = New Size(753, 548)
        ' Under Mono the stand-in for Microsoft Sans Serif is taller: at 7.5 pt the designers' 13-pixel labels hold their text.
        Font = New Font("Microsoft Sans Serif", 7.5!)

        tbl_MstSetting.Columns.Add("name")
        tbl_MstSetting.Columns.Add("value")
        tbl_MstSettingProgram.Columns.Add("program")
        tbl_MstSettingProgram.Columns.Add("name")
        tbl_MstSettingProgram.Columns.Add("value")
        ds.Tables.Add(tbl_MstSetting)
        ds.Tables.Add(tbl_MstSettingProgram)
        ds.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ADM03EREKWS.setting.xml"), XmlReadMode.IgnoreSchema)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ReleasePagingBars(Me)
        WatchBoundControls(Me)
        MyBase.OnLoad(e)
    End Sub

    ' A BindingNavigator with no BindingSource is a paging bar whose buttons the screen handles itself;
    ' Mono's would still reset its page and count after each click, so it lets go of them.
    Private Shared Sub ReleasePagingBars(ByVal parent As Control)
        For Each child As Control In parent.Controls
            If TypeOf child Is BindingNavigator AndAlso CType(child, BindingNavigator).BindingSource Is Nothing Then
                With CType(child, BindingNavigator)
                    .MoveFirstItem = Nothing
                    .MovePreviousItem = Nothing
                    .MoveNextItem = Nothing
                    .MoveLastItem = Nothing
                    .PositionItem = Nothing
                    .CountItem = Nothing
                End With
            End If
            ReleasePagingBars(child)
        Next
    End Sub

    Public Function GetSetting(ByVal name As String) As String
        GetSetting = ""
        For Each row As DataRow In tbl_MstSetting.Rows
            If CStr(row("name")) = name Then GetSetting = Convert.ToString(row("value"))
        Next
    End Function

    Public Sub MergeProgramSetting(ByVal progid As String)
        For Each row As DataRow In tbl_MstSettingProgram.Rows
            If CStr(row("program")) = progid Then tbl_MstSetting.Rows.Add(row("name"), row("value"))
        Next
    End Sub

    Public ReadOnly Property ServiceUrl() As String
        Get
            Return GetSetting("ServiceUrl")
        End Get
    End Property

    Public ReadOnly Property proxy() As String
        Get
            Return GetSetting("proxy")
        End Get
    End Property

    Public ReadOnly Property proxyip() As String
        Get
            Return GetSetting("proxyip")
        End Get
    End Property

    Public ReadOnly Property proxyport() As String
        Get
            Return GetSetting("proxyport")
        End Get
    End Property

    ' .NET's CurrencyManager.EndCurrentEdit writes the changed bound controls back to the row; Mono's
    ' does not. The screens reach it through Me.BindingContext(table), so this writes them back first.
    Public Shadows ReadOnly Property BindingContext(ByVal dataSource As Object) As BindingManagerBase
        Get
            Dim manager As BindingManagerBase = MyBase.BindingContext(dataSource)

            For Each item As Binding In manager.Bindings
                If IsChanged(item) Then item.WriteValue()
            Next
            Return manager
        End Get
    End Property

    ' .NET's Binding writes a control back when it loses focus only if it was changed; Mono's writes
    ' each one, and a row that was only looked at ends Modified. This runs before Mono's, and lets it
    ' write the changed ones alone, and those whose text it can't parse, which keep the focus as on .NET.
    Private Shared Sub WatchBoundControls(ByVal parent As Control)
        For Each child As Control In parent.Controls
            AddHandler child.Validating, AddressOf BoundControl_Validating
            WatchBoundControls(child)
        Next
    End Sub

    Private Shared Sub BoundControl_Validating(ByVal sender As Object, ByVal e As ComponentModel.CancelEventArgs)
        For Each item As Binding In CType(sender, Control).DataBindings
            item.DataSourceUpdateMode = If(IsChanged(item).GetValueOrDefault(True), DataSourceUpdateMode.OnValidation, DataSourceUpdateMode.Never)
        Next
    End Sub

    ' A bound control holds a change when its text is neither the row's value as the binding shows it nor
    ' that value typed again. A text that is no value of the column's type is neither (Nothing): .NET's
    ' parse fails and leaves the row as it was.
    Private Shared Function IsChanged(ByVal item As Binding) As Boolean?
        Dim manager As BindingManagerBase = item.BindingManagerBase
        Dim text As String = CStr(CallByName(item.Control, item.PropertyName, CallType.Get))
        Dim row As DataRowView
        Dim value As Object

        If manager Is Nothing OrElse manager.Position < 0 OrElse Not TypeOf manager.Current Is DataRowView Then Return False
        row = CType(manager.Current, DataRowView)
        value = row(item.BindingMemberInfo.BindingField)
        If text = ComponentModel.TypeDescriptor.GetConverter(value).ConvertToString(value) Then Return False
        Try
            Return Convert.ToString(Convert.ChangeType(text, row.Row.Table.Columns(item.BindingMemberInfo.BindingField).DataType)) <> Convert.ToString(value)
        Catch
            Return Nothing
        End Try
    End Function

    Public Function DataFillPage(ByVal tbl As DataTable, ByVal storedprocedure As String, ByVal criteria As String, ByVal page As Integer, ByVal pagesize As Integer, ByVal channel_id As String) As Boolean
        Dim ws As New adm03erek.wsADM03EREK
        Dim ds As New DataSet

        ws.Url = ServiceUrl
        If proxy <> "noproxy" Then ws.Proxy = New WebProxy(proxyip, CInt(proxyport))
        If Not ws.DataFillPage(ds, storedprocedure, criteria, page, pagesize, channel_id) Then Return False
        tbl.Merge(ds.Tables(0), False, MissingSchemaAction.Add)
        Return True
    End Function

    Private Sub tbtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbtnNew.Click, tbtnLoad.Click, tbtnSave.Click, tbtnDel.Click, tbtnPrint.Click, tbtnQuery.Click, tbtnFirst.Click, tbtnPrev.Click, tbtnNext.Click, tbtnLast.Click, tbtnRowAdd.Click, tbtnRowDel.Click
        Select Case True
            Case sender Is tbtnNew : btnNew_Click()
            Case sender Is tbtnLoad : btnLoad_Click()
            Case sender Is tbtnSave : btnSave_Click()
            Case sender Is tbtnDel : btnDel_Click()
            Case sender Is tbtnPrint : btnPrint_Click()
            Case sender Is tbtnQuery : btnQuery_Click()
            Case sender Is tbtnFirst : btnFirst_Click()
            Case sender Is tbtnPrev : btnPrev_Click()
            Case sender Is tbtnNext : btnNext_Click()
            Case sender Is tbtnLast : btnLast_Click()
            Case sender Is tbtnRowAdd : btnRowAdd_Click()
            Case sender Is tbtnRowDel : btnRowDel_Click()
        End Select
    End Sub

    Public Overridable Function btnNew_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnLoad_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnSave_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnDel_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnPrint_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnQuery_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnFirst_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnPrev_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnNext_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnLast_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnRowAdd_Click() As Boolean
        Return True
    End Function

    Public Overridable Function btnRowDel_Click() As Boolean
        Return True
    End Function

End Class

Public Enum FormSaveResult
    SaveSuccess
    SaveError
    Nochanges
End Enum
