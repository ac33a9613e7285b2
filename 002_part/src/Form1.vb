''' <summary>
''' A bare window whose constructor only sets its caption text.
''' </summary>
Public Class Form1
    Inherits Global.System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "パケット計算"
    End Sub
End Class
