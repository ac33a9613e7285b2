''' <summary>
''' Checks the application shell: that the entry point shows Form1 and blocks until it closes, that
''' the settings object is shared, and that the resource manager is reachable.
''' </summary>
Public Class PartTests

    <Fact>
    Public Sub StartOpensForm1AndReturnsWhenItCloses()
        Dim shown As Global.System.Windows.Forms.Form = Nothing
        ' Runs once the message loop goes idle, so the main form already exists, and closing it
        ' lets Main return.
        Dim closeMainForm As EventHandler = Sub()
                                               shown = Global.System.Windows.Forms.Application.OpenForms(0)
                                               shown.Close()
                                           End Sub
        AddHandler Global.System.Windows.Forms.Application.Idle, closeMainForm
        Try
            Global.パケット計算.My.MyApplication.Main(New String() {})
        Finally
            ' Removed in Finally so that the Idle handler cannot outlive this test, even if Main
            ' throws.
            RemoveHandler Global.System.Windows.Forms.Application.Idle, closeMainForm
        End Try
        Assert.IsType(Of Global.パケット計算.Form1)(shown)
        Assert.Equal("パケット計算", shown.Text)
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub SettingsDefaultIsOneSharedObject()
        Assert.Same(Global.パケット計算.MySettings.Default, Global.パケット計算.MySettings.Default)
    End Sub

    <Fact>
    Public Sub ResourcesFindTheirSetAndGiveNothingForAnUnknownName()
        Dim manager = Global.パケット計算.My.Resources.ResourceManager
        Assert.NotNull(manager.GetResourceSet(Global.System.Globalization.CultureInfo.InvariantCulture, True, False))
        Assert.Null(manager.GetString("NoSuchResource"))
    End Sub
End Class
