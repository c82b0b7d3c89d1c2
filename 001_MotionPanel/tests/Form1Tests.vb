''' <summary>
''' The jobs of MotionPanel, each run through Form1 on the card stand-in.
''' </summary>
Public Class Form1Tests
    Inherits CardFixture

    <Fact>
    Public Sub AboutShowsTheTitleAndOkClosesIt()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Dim about As Form = Nothing
                   Dim texts = Ui.Dialogs(Sub() f.ToolStripMenuItemAbout.PerformClick(),
                                          Sub(dlg)
                                              about = dlg
                                              DirectCast(dlg, AboutBox1).OKButton.PerformClick()
                                          End Sub)
                   Assert.Equal({"关于 MotionPanel"}, texts)
                   Assert.Equal("MotionPanel", DirectCast(about, AboutBox1).LabelProductName.Text)
                   Assert.False(about.Visible)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutCardTellsAndExits()
        SetCards(" ")
        Ui.Run(Sub()
                   Dim shown As New List(Of String)
                   Dim f = Ui.Start(shown)
                   Assert.Equal({"找不到控制卡！"}, shown)
                   Assert.False(f.Visible)
               End Sub)
    End Sub

End Class
