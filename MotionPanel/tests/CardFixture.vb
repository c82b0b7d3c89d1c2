''' <summary>
''' Base of the tests: keeps PCI9016_CARDS and PCI9016.ini as they were before each test and leaves
''' the card stand-in closed after it.
''' </summary>
Public MustInherit Class CardFixture
    Implements IDisposable

    Protected ReadOnly IniPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location), "PCI9016.ini")
    Private ReadOnly savedCards As String = Environment.GetEnvironmentVariable("PCI9016_CARDS")
    Private ReadOnly savedIni As String = If(IO.File.Exists(IniPath), IO.File.ReadAllText(IniPath), Nothing)

    Protected Sub SetCards(cards As String)
        Environment.SetEnvironmentVariable("PCI9016_CARDS", cards)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Pci9016.p9016_close()
        Environment.SetEnvironmentVariable("PCI9016_CARDS", savedCards)
        If savedIni Is Nothing Then
            IO.File.Delete(IniPath)
        Else
            IO.File.WriteAllText(IniPath, savedIni)
        End If
    End Sub

End Class
