Imports System.Reflection

' Opens uiMstERekanan the way the example host does, against the wsADM03EREK stand-in started
' on a fresh copy of its project's data, and answers the message boxes and dialogs that the screen opens.
Public Class Screen
    Implements IDisposable

    Public ReadOnly Browser As New Form
    Public ReadOnly Ui As New uiMstERekanan
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of String)
    Public ReadOnly DataFile As String = IO.Path.GetTempFileName()
    Public Dialog As Action(Of Form)
    Private Service As Process
    Private WithEvents Answerer As New Timer

    Public Sub New()
        Dim folder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/wsADM03EREK/bin/Debug/net48")
        Dim start As New ProcessStartInfo("mono", "wsADM03EREK.exe " & New Uri(Ui.ServiceUrl).Port & " " & DataFile)

        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        IO.File.Copy(IO.Path.Combine(folder, "../../../data.xml"), DataFile, True)
        start.WorkingDirectory = folder
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        ' The port of the stand-in that the last test stopped may take a moment to free.
        For tries As Integer = 1 To 20
            Service = Process.Start(start)
            If Service.StandardOutput.ReadLine() IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next

        Ui.Name = "MainControl"
        Ui.Browser = Browser
        Ui.Parameter = "PROGID=ADM03EREK;SESSIONID=1;CHANNEL=ZALRIMEX"
        Ui.UserName = "tester"
        Ui.Dock = DockStyle.Fill
        Browser.Size = New Drawing.Size(780, 620)
        Browser.Controls.Add(Ui)
        Browser.Show()
        Application.DoEvents()
        Answerer.Interval = 100
        Answerer.Start()
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        Dim answer As String
        ' ToArray copies the list first, because clicking a button closes its form and changes
        ' Application.OpenForms during the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' Message boxes are recognised by the type name MessageBoxForm and read through its
            ' private fields msgbox_text and buttons by reflection.
            If open.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(open, "msgbox_text")))
                ' Each box takes the next queued answer, or OK when none is queued; First throws
                ' when no button carries that text.
                answer = If(Answers.Count > 0, Answers.Dequeue(), "OK")
                CType(Field(open, "buttons"), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = answer).PerformClick()
            ElseIf open.Modal AndAlso Dialog IsNot Nothing Then
                Dialog(open)
                Dialog = Nothing
            End If
        Next
    End Sub

    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub Load(Optional ByVal rows As String = "0")
        Ui.bnrow.Text = rows
        Ui.tbtnLoad.PerformClick()
    End Sub

    Public Sub Open(ByVal rowIndex As Integer)
        Ui.DgvMstRekananevaluation.CurrentCell = Ui.DgvMstRekananevaluation.Item(1, rowIndex)
        Ui.ftabMain.SelectedIndex = 1
    End Sub

    Public Function ListIds() As String()
        Return Ui.DgvMstRekananevaluation.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("rekananevaluation_id").Value)).ToArray()
    End Function

    ' The evaluations as the stand-in has stored them.
    Public Function Stored() As DataTable
        Dim ds As New DataSet
        ds.ReadXml(DataFile)
        Return ds.Tables("MstRekananevaluation")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        Browser.Dispose()
        If Not Service.HasExited Then Service.Kill()
        Service.WaitForExit()
        IO.File.Delete(DataFile)
    End Sub

End Class
