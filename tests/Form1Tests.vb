Imports System.IO
Imports Xunit

Public Class Form1Tests
    <Fact>
    Sub Start_ShowsMapNameAndLicence()
        ' RunForm runs the body on the shared STA thread after f.Show(). It disposes the form
        ' afterwards and rethrows any failure on the test thread.
        RunForm(Sub(f)
                    Assert.Equal("ELROREX OMSI-Map Installer für Musterstadt", f.Text)
                    Assert.Same(f.tp_1, f.MetroTabControl1.SelectedTab)
                    Assert.Contains("Lizenzbedingungen für die OMSI-Karte Musterstadt", f.rtb_license.Text)
                End Sub)
    End Sub

    <Fact>
    Sub Step1_WeiterOnlyWhereOmsiExeIs()
        Dim omsi As String = CopyOmsi()
        RunForm(Sub(f)
                    ' The asserts follow directly without pumping messages, so the form must react
                    ' to the text change synchronously.
                    f.txt_s1_omsipath.Text = omsi
                    Assert.True(f.cmd_s1_weiter.Enabled)
                    f.txt_s1_omsipath.Text = Path.Combine(omsi, "Vehicles")
                    Assert.False(f.cmd_s1_weiter.Enabled)
                    Assert.Equal(Color.IndianRed, f.lbl_s1_omsi.BackColor)
                End Sub)
    End Sub

    <Fact>
    Sub Steps2To4_DownloadAndInstallTheMap()
        Dim omsi As String = CopyOmsi()
        RunForm(Sub(f)
                    ' InstallTo clicks through steps 1 and 2 and pumps until tp_5 is selected and
                    ' bgw_loadmap is no longer busy.
                    InstallTo(f, omsi)
                    Assert.True(File.Exists(Path.Combine(omsi, "Maps", "Musterstadt", "tile_1_0.map")))
                    Assert.True(File.Exists(Path.Combine(omsi, "Sceneryobjects", "Musterstadt", "Haltestelle.sco")))
                    Assert.True(File.Exists(Path.Combine(omsi, "Vehicles", "MAN_SD202", "Musterstadt.hof")))
                    Assert.True(File.Exists(Path.Combine(omsi, "Vehicles", "MAN_NL202", "Musterstadt.hof")))
                    ' The install must leave the Generic vehicle folder without a .hof file while
                    ' the two MAN folders get one.
                    Assert.False(File.Exists(Path.Combine(omsi, "Vehicles", "Generic", "Musterstadt.hof")))
                    ' TempFolder is LocalApplicationData\OMSI-Map\, so the downloaded AI lists are
                    ' expected outside the OMSI folder.
                    Assert.True(File.Exists(TempFolder & "AILists\Standard.cfg"))
                End Sub)
    End Sub

    <Fact>
    Sub Step3_FailedDownloadStopsBeforeTheInstall()
        Dim omsi As String = CopyOmsi()
        RunForm(Sub(f)
                    f.txt_s1_omsipath.Text = omsi
                    f.cmd_s1_weiter.PerformClick()
                    f.cmd_s2_weiter.PerformClick()
                    ' A folder where the .hof file is to be written makes its download fail.
                    Directory.CreateDirectory(TempFolder & "Musterstadt.hof")
                    ' The wait ends on either the failure text or leaving tp_3. A form that moves
                    ' on despite the failure then fails the next assert instead of timing out.
                    PumpUntil(Function() f.lbl_s3_progress.Text.StartsWith("Download fehlgeschlagen") OrElse f.MetroTabControl1.SelectedTab IsNot f.tp_3)
                    Assert.Same(f.tp_3, f.MetroTabControl1.SelectedTab)
                    Assert.False(File.Exists(Path.Combine(omsi, "Maps", "Musterstadt", "tile_1_0.map")))
                End Sub)
    End Sub

    <Fact>
    Sub Step5_ListsMissingAddonsUntilTheyAreAdded()
        Dim omsi As String = CopyOmsi()
        RunForm(Sub(f)
                    InstallTo(f, omsi)
                    Assert.Equal({"Sceneryobjects\Musterstadt\Wartehaus.sco"}, f.lb_objects.Items.Cast(Of String)())
                    Assert.Equal({"Splines\Generic\Gleis.sli"}, f.lb_splines.Items.Cast(Of String)())
                    Assert.Equal({"Texture\asphalt_detail.bmp"}, f.lb_textures.Items.Cast(Of String)())
                    Assert.False(f.cmd_s5_weiter.Enabled)
                    ' The addon files are copied over the OMSI copy with overwrite. PumpUntil then
                    ' lets the refresh finish after the clicks have returned.
                    My.Computer.FileSystem.CopyDirectory(Path.Combine(Stubs, "omsi-addon"), omsi, True)
                    f.cmd_s5_refresh.PerformClick()
                    f.cmd_s5_refresh.PerformClick()
                    PumpUntil(Function() f.cmd_s5_weiter.Enabled)
                    Assert.Equal(0, f.lb_objects.Items.Count + f.lb_splines.Items.Count + f.lb_textures.Items.Count)
                End Sub)
    End Sub

    <Fact>
    Sub Step5_ClipboardButtonCopiesItsList()
        Dim omsi As String = CopyOmsi()
        RunForm(Sub(f)
                    InstallTo(f, omsi)
                    f.TabControl1.SelectedTab = f.TabPage2
                    ' A second entry shows that the clipboard text ends every line with vbNewLine,
                    ' including the last. Clipboard access works because RunForm's thread is STA.
                    f.lb_splines.Items.Add("Splines\Generic\Strasse.sli")
                    f.cmd_zwischenablage_spline.PerformClick()
                    Assert.Equal("Splines\Generic\Gleis.sli" & vbNewLine & "Splines\Generic\Strasse.sli" & vbNewLine, Clipboard.GetText())
                End Sub)
    End Sub

    <Fact>
    Sub Step6_ShowsAndInstallsTheChosenAiList()
        Dim omsi As String = CopyOmsi()
        ' The addons are in place before the form starts, so nothing is missing at step 5 and
        ' cmd_s5_weiter can be clicked right after InstallTo.
        My.Computer.FileSystem.CopyDirectory(Path.Combine(Stubs, "omsi-addon"), omsi, True)
        RunForm(Sub(f)
                    InstallTo(f, omsi)
                    ' Leer.cfg is written only after the install, so it can appear in the combo
                    ' only if step 6 reads the list folder when cmd_s5_weiter is clicked. The
                    ' items are sorted to keep the assert independent of file order.
                    File.WriteAllText(TempFolder & "AILists\Leer.cfg", "[ailist]" & vbNewLine & "Musterstadt" & vbNewLine & "Leer" & vbNewLine & "0" & vbNewLine)
                    f.cmd_s5_weiter.PerformClick()
                    Assert.Equal({"Ferien", "Leer", "Standard"}, f.cmb_s6_ailists.Items.Cast(Of String)().OrderBy(Function(s) s))
                    f.cmb_s6_ailists.SelectedItem = "Leer"
                    Assert.Equal(0, f.lv_ailist.Items.Count)
                    f.cmb_s6_ailists.SelectedItem = "Standard"
                    ' Headers are trimmed, so padding the form adds around group names does not
                    ' matter.
                    Assert.Equal({"Stadtbusse Musterstadt", "Betriebshof Musterstadt"}, f.lv_ailist.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header.Trim()))
                    Assert.Equal(5, f.lv_ailist.Items.Count)
                    f.cmd_s6_weiter.PerformClick()
                    Dim mapFolder As String = Path.Combine(omsi, "Maps", "Musterstadt")
                    Assert.True(File.Exists(Path.Combine(mapFolder, "AILists", "Ferien.cfg")))
                    ' The chosen list must become the map's ailists.cfg byte for byte, while every
                    ' list is also copied under the map's AILists folder.
                    Assert.Equal(File.ReadAllText(TempFolder & "AILists\Standard.cfg"), File.ReadAllText(Path.Combine(mapFolder, "ailists.cfg")))
                    Assert.Same(f.tp_7, f.MetroTabControl1.SelectedTab)
                End Sub)
    End Sub

    <Fact>
    Sub Closing_DeletesTheTempFolder()
        RunForm(Sub(f)
                    ' The folder is created from outside the form, so the test checks that closing
                    ' removes it regardless of who made it.
                    My.Computer.FileSystem.CreateDirectory(TempFolder)
                    f.Close()
                    Assert.False(Directory.Exists(TempFolder))
                End Sub)
    End Sub
End Class
