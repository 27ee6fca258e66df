' Stand-in for the outside FlatTabControl library, which can't be had here:
' a plain TabControl that keeps its events, with the one member the screen sets.
Namespace FlatTabControl
    Public Class FlatTabControl
        Inherits System.Windows.Forms.TabControl

        Public Property myBackColor As System.Drawing.Color = System.Drawing.Color.White
    End Class
End Namespace
