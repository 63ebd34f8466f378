''' <summary>
''' The Main window, started the way the program starts: My.Application runs it as the main form.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Start_opens_the_3_way_default()
        Dim shown_config As Integer = -1
        Dim closer As New Timer With {.Interval = 500}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    shown_config = BCD.Spkr.Configuration
                                    Global.PSD_Lite.My.MyProject.Forms.Main.Close()
                                End Sub
        closer.Start()
        ' Other tests may have shown Main already: the start builds it anew
        Global.PSD_Lite.My.MyProject.Forms.Main = Nothing
        Global.PSD_Lite.My.MyProject.Application.Run(New String() {})
        Assert.Equal(CInt(Sys_config_type.Sys_3_way), shown_config)
    End Sub

End Class
