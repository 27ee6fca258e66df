' Stand-in for the wsADM03EREK web service, which can't be had here: it keeps the rekanan and
' their evaluations in a DataSet XML file (WSADM03EREK_DATA, set by Host) and answers the
' screen's web methods from it, writing the file back on change.
Imports System.Web.Services

''' <summary>
''' Each web method rebuilds the whole DataSet through Load, which declares the two tables, gives
''' every evaluation column a typed default and then reads the XML file over them, so no data is
''' kept between calls except that file. DataFillPage keeps rows where criteria is a
''' case-insensitive substring of any column, then copies rows (page-1)*pagesize to page*pagesize-1
''' with the match count in "rows"; page 2 of size 10 with 15 matches gives rows 10 to 14, each with
''' rows = 15. Save and DeleteRow load, change and store under one shared lock; Save numbers a new
''' id one past the highest numeric suffix after "EV" and hands the row back through OpenRowMaster.
''' </summary>
<WebService([Namespace]:="http://tempuri.org/")>
Public Class wsADM03EREK
    Inherits WebService

    Private Shared ReadOnly DataLock As New Object
    Private Shared ReadOnly Points() As String = {"qualitysystem", "qualityconcern", "companyhistory", "pricequality", "pricenegotiation", "technicalability", "capability", "technicalassistance"}
    ' Columns that the service, not the caller, fills in.
    Private Shared ReadOnly Owned() As String = {"rekananevaluation_id", "rekananevaluation_createby", "rekananevaluation_createdate", "rowid"}

    Private Shared Function Load() As DataSet
        Dim ds As New DataSet("wsADM03EREK")
        Dim rekanan As DataTable = ds.Tables.Add("MstRekanan")
        Dim evaluation As DataTable = ds.Tables.Add("MstRekananevaluation")

        rekanan.PrimaryKey = New DataColumn() {rekanan.Columns.Add("rekanan_id")}
        rekanan.Columns.Add("rekanan_name")
        evaluation.PrimaryKey = New DataColumn() {evaluation.Columns.Add("rekananevaluation_id")}
        evaluation.Columns.Add("rekananevaluation_descr")
        evaluation.Columns.Add("rekanan_id")
        evaluation.Columns.Add("rekananevaluation_reviewby")
        evaluation.Columns.Add("rekananevaluation_reviewdate", GetType(DateTime))
        For Each point As String In Points
            evaluation.Columns.Add("rekananevaluation_" & point, GetType(Int64))
        Next
        evaluation.Columns.Add("rekananevaluation_rating", GetType(Decimal))
        evaluation.Columns.Add("rekananevaluation_createby")
        evaluation.Columns.Add("rekananevaluation_createdate", GetType(DateTime))
        evaluation.Columns.Add("rowid")
        ' The screen's defaults for a new evaluation; its table schema hands them on.
        For Each column As DataColumn In evaluation.Columns
            column.DefaultValue = If(column.DataType Is GetType(String), "", If(column.DataType Is GetType(DateTime), CObj(Today), 0))
        Next
        ds.ReadXml(Environment.GetEnvironmentVariable("WSADM03EREK_DATA"), XmlReadMode.IgnoreSchema)
        Return ds
    End Function

    Private Shared Sub Store(ByVal ds As DataSet)
        ds.WriteXml(Environment.GetEnvironmentVariable("WSADM03EREK_DATA"))
    End Sub

    ' The evaluations with their rekanan_name, as the screen's table holds them.
    Private Shared Function Evaluations(ByVal ds As DataSet) As DataTable
        Dim tbl As DataTable = ds.Tables("MstRekananevaluation").Copy()
        Dim rekanan As DataRow

        tbl.Columns.Add("rekanan_name").SetOrdinal(3)
        For Each row As DataRow In tbl.Rows
            rekanan = ds.Tables("MstRekanan").Rows.Find(row("rekanan_id"))
            If rekanan IsNot Nothing Then row("rekanan_name") = rekanan("rekanan_name")
        Next
        tbl.AcceptChanges()
        Return tbl
    End Function

    Private Shared Function Matches(ByVal row As DataRow, ByVal criteria As String) As Boolean
        If String.IsNullOrEmpty(criteria) Then Return True
        For Each value As Object In row.ItemArray
            If Convert.ToString(value).IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then Return True
        Next
        Return False
    End Function

    ' One page of a stored procedure's rows, the total count first in a column "rows".
    <WebMethod()>
    Public Function DataFillPage(ByRef dataset As DataSet, ByVal storedprocedure As String, ByVal criteria As String, ByVal page As Integer, ByVal pagesize As Integer, ByVal channel_id As String) As Boolean
        Dim source As DataTable
        Dim result As DataTable
        Dim found As New List(Of DataRow)

        Select Case storedprocedure
            Case "adm03_MstRekananevaluation_SelectBYWS"
                source = Evaluations(Load())
            Case "adm03_MstRekanan_SelectWPage"
                source = Load().Tables("MstRekanan")
            Case Else
                Throw New ArgumentException("Unknown stored procedure " & storedprocedure)
        End Select
        For Each row As DataRow In source.Rows
            If Matches(row, criteria) Then found.Add(row)
        Next
        result = source.Clone()
        result.TableName = storedprocedure
        result.PrimaryKey = Nothing
        result.Columns.Add("rows", GetType(Integer)).SetOrdinal(0)
        For i As Integer = Math.Max(0, (page - 1) * pagesize) To Math.Min(found.Count, page * pagesize) - 1
            result.ImportRow(found(i))
            result.Rows(result.Rows.Count - 1)("rows") = found.Count
        Next
        result.AcceptChanges()
        dataset = New DataSet
        dataset.Tables.Add(result)
        Return True
    End Function

    <WebMethod()>
    Public Function uiMstERekanan_OpenRowMaster(ByRef dataset As DataSet, ByVal channel_id As String, ByVal rekananevaluation_id As String) As Boolean
        Dim tbl As DataTable = Evaluations(Load())

        For Each row As DataRow In tbl.Select()
            If CStr(row("rekananevaluation_id")) <> rekananevaluation_id Then row.Delete()
        Next
        tbl.AcceptChanges()
        tbl.TableName = "tbl_MstRekananevaluation_Temp"
        dataset = New DataSet
        dataset.Tables.Add(tbl)
        Return True
    End Function

    ' Inserts the evaluation when id is empty, else updates it; hands the saved row back.
    <WebMethod()>
    Public Function uiMstERekanan_Save(ByRef id As String, ByRef dataset As DataSet, ByVal username As String) As Boolean
        Dim source As DataRow = dataset.Tables("tbl_MstRekananevaluation_Temp").Rows(0)
        Dim ds As DataSet
        Dim evaluation As DataTable
        Dim row As DataRow
        Dim last As Integer = 0

        SyncLock DataLock
            ds = Load()
            evaluation = ds.Tables("MstRekananevaluation")
            If String.IsNullOrEmpty(id) Then
                For Each existing As DataRow In evaluation.Rows
                    last = Math.Max(last, CInt(CStr(existing("rekananevaluation_id")).Substring(2)))
                Next
                row = evaluation.NewRow()
                id = "EV" & (last + 1).ToString("0000")
                row("rekananevaluation_id") = id
                row("rekananevaluation_createby") = username
                row("rekananevaluation_createdate") = Now
                row("rowid") = Guid.NewGuid().ToString()
                evaluation.Rows.Add(row)
            Else
                row = evaluation.Rows.Find(id)
                If row Is Nothing Then Throw New ArgumentException("No evaluation " & id)
            End If
            For Each column As DataColumn In evaluation.Columns
                If Array.IndexOf(Owned, column.ColumnName) < 0 Then row(column.ColumnName) = source(column.ColumnName)
            Next
            Store(ds)
        End SyncLock
        Return uiMstERekanan_OpenRowMaster(dataset, "", id)
    End Function

    <WebMethod()>
    Public Function uiMstERekanan_DeleteRow(ByVal id As String, ByVal username As String) As Boolean
        Dim ds As DataSet
        Dim row As DataRow

        SyncLock DataLock
            ds = Load()
            row = ds.Tables("MstRekananevaluation").Rows.Find(id)
            If row Is Nothing Then Return False
            row.Delete()
            Store(ds)
        End SyncLock
        Return True
    End Function

End Class
