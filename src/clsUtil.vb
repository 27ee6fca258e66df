' The framework's shared helpers that the screens import.
Public Class clsUtil

    ''' <summary>
    ''' Sets the four properties on the column it is given and returns that same object, so a caller
    ''' can build and add a column in one expression.
    ''' </summary>
    Public Shared Function CreateDataGridViewColumn(ByVal column As DataGridViewColumn, ByVal name As String, ByVal headerText As String, ByVal dataPropertyName As String, ByVal width As Integer) As DataGridViewColumn
        column.Name = name
        column.HeaderText = headerText
        column.DataPropertyName = dataPropertyName
        column.Width = width
        Return column
    End Function

    ' The length of all the table's values as text: a screen keeps it to see whether a record was touched.
    Public Shared Function GetDataTableSize(ByVal tbl As DataTable) As Long
        Dim size As Long = 0
        For Each row As DataRow In tbl.Rows
            For Each value As Object In row.ItemArray
                ' Convert.ToString turns Nothing and DBNull into "", so empty cells add 0; a row
                ' ("EV0001", 12) adds 6 + 2 = 8.
                size += Convert.ToString(value).Length
            Next
        Next
        Return size
    End Function

    ''' <summary>
    ''' Nothing, "" and whitespace-only text give defaultText; any other text comes back untrimmed.
    ''' </summary>
    Public Shared Function IsEmptyText(ByVal text As String, ByVal defaultText As String) As String
        If text Is Nothing OrElse text.Trim() = "" Then Return defaultText
        Return text
    End Function

    ' The host's Parameter string: KEY=value pairs separated by ";".
    Public Shared Function GetParameterCollection(ByVal parameter As String) As Collection
        Dim params As New Collection
        Dim pair() As String
        ' "PROGID=ADM03EREK;SESSIONID=1" keys ADM03EREK under PROGID; an item with no "=" is
        ' skipped, a later "=" stays in the value because of the limit of 2, and a repeated key
        ' keeps its first value.
        For Each item As String In parameter.Split(";"c)
            pair = item.Split(New Char() {"="c}, 2)
            If pair.Length = 2 AndAlso Not params.Contains(pair(0).Trim()) Then params.Add(pair(1).Trim(), pair(0).Trim())
        Next
        Return params
    End Function

    Public Shared Function GetValueFromParameter(ByVal params As Collection, ByVal key As String) As String
        If params.Contains(key) Then Return CStr(params(key))
        Return ""
    End Function

    Public Shared Function GetBolValueFromParameter(ByVal params As Collection, ByVal key As String) As Boolean
        Dim value As String = GetValueFromParameter(params, key)
        ' A missing key gives False without calling CBool; a present value must be text CBool
        ' accepts, such as True or a number.
        Return value <> "" AndAlso CBool(value)
    End Function

End Class
