Imports Xunit

Public Class Form1Tests
    <Fact>
    Sub Start_ShowsMapNameAndLicence()
        RunForm(Sub(f)
                    Assert.Equal("ELROREX OMSI-Map Installer für Musterstadt", f.Text)
                    Assert.Same(f.tp_1, f.MetroTabControl1.SelectedTab)
                    Assert.Contains("Lizenzbedingungen für die OMSI-Karte Musterstadt", f.rtb_license.Text)
                End Sub)
    End Sub
End Class
