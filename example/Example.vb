' The host's part and no more: a window that hosts the screen the way the Browser does,
' with the Parameter string from the command line.
Module Example

    Sub Main(ByVal args() As String)
        Dim browser As New Form
        Dim screen As New ADM03EREKWS.uiMstERekanan

        ' The Browser runs on an Indonesian desktop: the screen reads dates as dd/MM/yyyy.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        browser.Text = "Evaluation Rekanan"
        browser.Size = New Size(780, 620)
        screen.Name = "MainControl"
        screen.Browser = browser
        screen.Parameter = If(args.Length > 0, args(0), "")
        screen.UserName = Environment.UserName
        screen.Dock = DockStyle.Fill
        browser.Controls.Add(screen)
        Application.Run(browser)
    End Sub

End Module
