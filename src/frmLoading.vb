' The framework's loading window, shown while a screen waits for the web service.
Public Class frmLoading
    Inherits System.Windows.Forms.Form

    Private lblMessage As New Label

    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(300, 70)
        Text = "Loading"
        lblMessage.Dock = DockStyle.Fill
        lblMessage.TextAlign = ContentAlignment.MiddleCenter
        Controls.Add(lblMessage)
    End Sub

    Public Sub SetMessage(ByVal message As String)
        lblMessage.Text = message
    End Sub

End Class
