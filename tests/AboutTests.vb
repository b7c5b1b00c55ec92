''' <summary>
''' Checks the About dialog. The handler is registered with Ui.WhenOpen before the menu click that
''' opens the dialog. It records the title and version labels and clicks OK to close the dialog. The
''' recorded text must match the assembly's own name and version.
''' </summary>
Public Class AboutTests

    <Fact>
    Public Sub ShowsTheTitleAndVersionOfTheAssembly()
        Ui.Install()
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   Dim w = Ui.Main()
                   Ui.WhenOpen("About Waveguide", Sub(f)
                                                      Dim about = CType(f, About)
                                                      shown = about.ApplicationTitle.Text & "|" & about.Version.Text
                                                      about.OK.PerformClick()
                                                  End Sub)
                   w.AboutWaveguideToolStripMenuItem.PerformClick()
                   w.Close()
               End Sub)
        Dim asm = GetType(About).Assembly.GetName
        Assert.Equal("Waveguide_3|Version " & asm.Version.ToString, shown)
    End Sub

End Class
