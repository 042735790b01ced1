Imports MetroSuite
Public Class Form1
    'Form Move
    Private Declare Function ReleaseCapture Lib "user32" () As Integer

    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Holds the negated client coordinates of the last mouse press on the form body; Me_MouseMove
    ''' adds it to the cursor's screen position to keep the grabbed point under the pointer.
    ''' </summary>
    Dim mouseOffset As Point
    ''' <summary>
    ''' Win32 hit-test code for the caption area, sent as wParam with WM_NCLBUTTONDOWN so the press
    ''' is treated as a press on the title bar.
    ''' </summary>
    Private Const HTCAPTION As Short = 2
    Private Const WM_NCLBUTTONDOWN As Short = 161
    Private Const WM_SYSCOMMAND As Short = 274

    Private Sub Me_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        ' Negating here lets Me_MouseMove use a plain Offset. For example, a press at client point
        ' (40, 10) stores (-40, -10).
        mouseOffset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' MousePosition is in screen coordinates. With the cursor at (500, 300) and the offset
            ' (-40, -10), the form moves to (460, 290), so the pressed point stays under the
            ' cursor.
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub txt_title_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt_title.MouseDown
        ' Capture must be released first, or the form keeps the mouse and Windows never starts its
        ' own move loop for the faked caption press.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
    'Ende Form Move

    Public WithEvents client As New Net.WebClient
    Public WithEvents cu As New ClassUnzip
    Public publickey = ""
    Dim acttabcontrol As TabPage

    ''' <summary>
    ''' Download step: 0 is the data archive, 1 the hof file, 2 the AI-list archive, and 3 means all
    ''' downloads are done and installation has begun.
    ''' </summary>
    Dim dlstate As Integer = 0
    ''' <summary>
    ''' Scratch folder for downloads and extracted AI lists. It is deleted and recreated before
    ''' downloading, and removed again on finish or close. The value already ends in a backslash.
    ''' </summary>
    Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\OMSI-Map\"
    ''' <summary>
    ''' These three lists are replaced, not filled, by bgw_loadmap's progress reports, then read by
    ''' fillListBoxes.
    ''' </summary>
    Dim objects As New List(Of String)
    Dim splines As New List(Of String)
    Dim textures As New List(Of String)

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        txt_title.Text = "ELROREX OMSI-Map Installer für " & My.Resources.MapName
        Me.Text = "ELROREX OMSI-Map Installer für " & My.Resources.MapName
        lbl_s1_caption.Text = "Dieser Assistent wird sie durch die Installation der OMSI-Karte " & My.Resources.MapName & " führen."
        lbl_s7_caption.Text = My.Resources.MapName & " wurde erfolgreich installiert." & vbNewLine & "Wir wünschen Ihnen viel Spaß mit der Karte!"
        ' Each page is selected once with animation off before returning to the first one.
        ' acttabcontrol is set to tp_1 just before the final selection because the
        ' SelectedIndexChanged handler snaps the control back to whatever acttabcontrol holds.
        MetroTabControl1.DoAnimation = False
        MetroTabControl1.SelectedTab = tp_2
        MetroTabControl1.SelectedTab = tp_3
        MetroTabControl1.SelectedTab = tp_4
        MetroTabControl1.SelectedTab = tp_5
        MetroTabControl1.SelectedTab = tp_6
        MetroTabControl1.SelectedTab = tp_7
        acttabcontrol = tp_1
        MetroTabControl1.SelectedTab = tp_1
        wb_s3_picture.Url = New Uri(My.Resources.URL_picture)
        wb_s4_picture.Url = New Uri(My.Resources.URL_picture)
        ' DownloadString blocks the UI thread until the license text arrives, and a failed
        ' download throws out of Load.
        rtb_license.Text = client.DownloadString(My.Resources.URL_License)
    End Sub

    Private Sub MetroButton1_Click(sender As Object, e As EventArgs)
        changeTab(tp_4)
    End Sub

    ''' <summary>
    ''' All page changes go through here. acttabcontrol must be updated before SelectedTab,
    ''' otherwise SelectedIndexChanged would reset the selection to the old page. Animation is
    ''' switched on only for this one transition.
    ''' </summary>
    Sub changeTab(tp As TabPage)
        MetroTabControl1.DoAnimation = True
        acttabcontrol = tp
        MetroTabControl1.SelectedTab = tp
        MetroTabControl1.DoAnimation = False
    End Sub

    Private Sub cmd_s1_weiter_Click(sender As Object, e As EventArgs) Handles cmd_s1_weiter.Click
        changeTab(tp_2)
    End Sub

    Private Sub MetroTabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MetroTabControl1.SelectedIndexChanged
        ' Undoes any selection not made through changeTab, for example a click on a tab header.
        ' The wizard pages can therefore only be reached through the buttons.
        MetroTabControl1.SelectedTab = acttabcontrol
    End Sub

    Private Sub cmd_s2_zuruck_Click(sender As Object, e As EventArgs)
        changeTab(tp_1)
    End Sub

    Private Sub MetroLinkLabel1_Click(sender As Object, e As EventArgs) Handles MetroLinkLabel1.Click, MetroLinkLabel3.Click
        ' Both link labels open the same web page through the shell's default handler.
        Process.Start("https://www.installer-site.example")
    End Sub

    Private Sub MetroLinkLabel2_Click(sender As Object, e As EventArgs) Handles MetroLinkLabel2.Click
        Process.Start("https://www.installer-site.example")
    End Sub


    Private Sub client_DownloadProgressChanged(sender As Object, e As Net.DownloadProgressChangedEventArgs) Handles client.DownloadProgressChanged
        ' Only the data archive shows byte counts and a percentage. The hof and AI-list steps just
        ' show a status text.
        If dlstate = 0 Then
            pb_s3_progress.Value = e.ProgressPercentage
            lbl_s3_progress.Text = "Lade Karte: " & byteView(e.BytesReceived) & " von " & byteView(e.TotalBytesToReceive) & " heruntergeladen."
        ElseIf dlstate = 1 Then
            lbl_s3_progress.Text = "Lade Hof-Datei ..."
        ElseIf dlstate = 2 Then
            lbl_s3_progress.Text = "Lade aiLists ..."
        End If
    End Sub

    Private Sub client_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles client.DownloadFileCompleted
        ' On error the chain stops here: dlstate stays unchanged and no further download or
        ' install starts.
        If e.Error IsNot Nothing Then
            lbl_s3_progress.Text = "Download fehlgeschlagen: " & e.Error.Message
            Return
        End If
        If dlstate = 0 Then
            dlstate = 1
            ' Each completion starts the next file on the same client. That is safe because the
            ' previous download has already finished when this event fires.
            client.DownloadFileAsync(New Uri(My.Resources.URL_Hof), path & "\" & My.Resources.MapName & ".hof")
        ElseIf dlstate = 1 Then
            dlstate = 2
            client.DownloadFileAsync(New Uri(My.Resources.URL_ailists), path & "\ailists.zip")
        ElseIf dlstate = 2 Then
            dlstate = 3
            ' After the third download, installation runs on a background worker, so the UI stays
            ' responsive while archives are extracted.
            bgw_install.RunWorkerAsync()
            changeTab(tp_4)
        End If
    End Sub

    ''' <summary>
    ''' Picks the largest binary unit the value reaches and formats it to two decimals using the
    ''' current culture. For example, 1572864 bytes falls in the MB range and gives 1.5, shown as
    ''' "1.50 MB" or "1,50 MB". Negative input, such as the -1 WebClient reports when the total size
    ''' is unknown, matches no case and returns "".
    ''' </summary>
    Function byteView(bytes As Long) As String
        Dim output As Double
        Try
            Select Case bytes
                Case Is >= 1099511627776
                    output = bytes / 1099511627776
                    Return FormatNumber(output, 2) & " TB"
                Case 1073741824 To 1099511627775
                    output = bytes / 1073741824
                    Return FormatNumber(output, 2) & " GB"
                Case 1048576 To 1073741823
                    output = bytes / 1048576
                    Return FormatNumber(output, 2) & " MB"
                Case 1024 To 1048575
                    output = bytes / 1024
                    Return FormatNumber(output, 2) & " KB"
                Case 0 To 1023
                    output = bytes
                    Return FormatNumber(output, 2) & " B"
            End Select
            Return ""
        Catch
            Return ""
        End Try
    End Function

    Private Sub bgw_install_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgw_install.DoWork
        ' Negative progress values are step markers rather than percentages.
        ' bgw_install_ProgressChanged maps each one to a status text or, for -4, to the next page.
        bgw_install.ReportProgress(-1)
        ' Extracts the downloaded data archive straight into the chosen OMSI folder. Its progress
        ' events run cu_ProgressChanged, which marshals to the UI thread.
        cu.ExtractAllAsync(path & "\Data.zip", txt_s1_omsipath.Text)
        bgw_install.ReportProgress(-2)
        installhof(path & "\" & My.Resources.MapName & ".hof", txt_s1_omsipath.Text)
        bgw_install.ReportProgress(-3)

        ' The AI-list archive uses a separate local instance that is not declared WithEvents, so
        ' this form's cu handlers do not receive its progress.
        Dim cu2 As New ClassUnzip
        My.Computer.FileSystem.CreateDirectory(path & "\AILists\")
        cu2.ExtractAllAsync(path & "\ailists.zip", path & "\AILists\")
        bgw_install.ReportProgress(-4)
    End Sub

    Private Sub bgw_install_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw_install.ProgressChanged
        If e.ProgressPercentage = -1 Then
            lbl_s4_progress.Text = "Installiere Karte ..."
        ElseIf e.ProgressPercentage = -2 Then
            lbl_s4_progress.Text = "Installiere Hof-Dateien ..."
        ElseIf e.ProgressPercentage = -3 Then
            lbl_s4_progress.Text = "Entpacke AI-Listen ..."
        ElseIf e.ProgressPercentage = -4 Then
            ' -4 is reported last in bgw_install_DoWork, so the check for missing add-ons starts
            ' only after every install step has run.
            changeTab(tp_5)
            bgw_loadmap.RunWorkerAsync()
        End If

    End Sub

    Private Sub cu_ProgressChanged(actprogress As Integer, overall As Integer, path As String) Handles cu.ProgressChanged
        'Wird von bgw_install aus aufgerufen: die Steuerelemente nur im UI-Thread ändern
        If InvokeRequired Then
            Invoke(Sub() cu_ProgressChanged(actprogress, overall, path))
            Return
        End If
        ' Maximum is set before Value so that Value stays within range when the total file count
        ' grows.
        pb_s4_progress.Maximum = overall
        pb_s4_progress.Value = actprogress
        lbl_s4_progress.Text = "Installiere Karte: Datei " & actprogress & " von " & overall & ": " & path
        ' Processes pending window messages so the label repaint shows up between files.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub cu_UnzipFinished(extractCount As Integer, errors As Integer) Handles cu.UnzipFinished
        If errors = 0 Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Copies the map's hof file, under the map's name and overwriting any existing copy, into
    ''' every distinct folder below Vehicles that already contains at least one .hof file. For
    ''' example, two hof files in one bus folder add that folder only once, so it receives one copy.
    ''' </summary>
    Sub installhof(hofpath As String, omsipath As String)
        Dim hoflist As New List(Of String)
        For Each strfile As String In My.Computer.FileSystem.GetFiles(omsipath & "\Vehicles\", FileIO.SearchOption.SearchAllSubDirectories, "*.hof")
            ' Removing the file name leaves the folder path with its trailing separator. That
            ' string is the key used for de-duplication.
            Dim folder As String = strfile.Replace(System.IO.Path.GetFileName(strfile), "")
            Dim avail As Boolean = False
            For Each p As String In hoflist
                If p = folder Then
                    avail = True
                    Exit For
                End If
            Next
            If avail = False Then
                hoflist.Add(folder)
            End If
        Next
        For Each path As String In hoflist
            My.Computer.FileSystem.CopyFile(hofpath, path & "\" & My.Resources.MapName & ".hof", True)
        Next
    End Sub



    Private Sub cmd_s1_folder_Click(sender As Object, e As EventArgs) Handles cmd_s1_folder.Click
        Dim fbd As New FolderBrowserDialog
        With fbd
            .SelectedPath = txt_s1_omsipath.Text
            .Description = "OMSI-Verzeichnis auswählen"
            .ShowNewFolderButton = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txt_s1_omsipath.Text = .SelectedPath
            End If
        End With
    End Sub
    Private Sub txt_s1_omsipath_TextChanged(sender As Object, e As EventArgs) Handles txt_s1_omsipath.TextChanged
        ' The next button is enabled only when OMSI.exe exists in the entered folder. This runs
        ' for typed text as well as for folder-dialog picks.
        If My.Computer.FileSystem.FileExists(txt_s1_omsipath.Text & "\OMSI.exe") Then
            cmd_s1_weiter.Enabled = True
            cmd_s1_weiter.Style = MetroSuite.Design.Style.Light
            lbl_s1_omsi.BackColor = Color.White
        Else
            cmd_s1_weiter.Enabled = False
            cmd_s1_weiter.Style = MetroSuite.Design.Style.Dark
            lbl_s1_omsi.BackColor = Color.IndianRed
        End If
    End Sub

    Private Sub cmd_s2_weiter_Click(sender As Object, e As EventArgs) Handles cmd_s2_weiter.Click
        ' Starting from an empty scratch folder means no leftovers from an earlier run end up in
        ' the AI-list list.
        If My.Computer.FileSystem.DirectoryExists(path) Then
            My.Computer.FileSystem.DeleteDirectory(path, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
        My.Computer.FileSystem.CreateDirectory(path)
        ' Starts step 0 of the download chain. client_DownloadFileCompleted continues it from
        ' there.
        client.DownloadFileAsync(New Uri(My.Resources.URL_data), path & "\Data.zip")
        changeTab(tp_3)
    End Sub

    Private Sub cmd_s2_zurück_Click(sender As Object, e As EventArgs) Handles cmd_s2_zurück.Click
        End
    End Sub

    Private Sub bgw_loadmap_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgw_loadmap.DoWork
        ' These locals shadow the form fields because this code runs on the worker thread. The
        ' finished lists are passed to the UI thread through ReportProgress at the end.
        Dim objects As New List(Of String)
        Dim splines As New List(Of String)
        Dim textures As New List(Of String)

        Dim files = My.Computer.FileSystem.GetFiles(txt_s1_omsipath.Text & "\Maps\" & My.Resources.MapName, FileIO.SearchOption.SearchTopLevelOnly, "*.map")
        ' The total is the number of .map files plus two. Progress advances once per map file and
        ' once for global.cfg.
        bgw_loadmap.ReportProgress(0, files.Count + 2)
        Dim acti As Integer = 0
        Dim i As Integer = 0
        For Each strfile As String In files
            ' Map files are read as Windows-1250 text. Each line is trimmed before it is matched
            ' against a section tag.
            Dim strinput() As String = My.Computer.FileSystem.ReadAllText(strfile, System.Text.Encoding.GetEncoding(1250)).Split(vbNewLine)
            i = 0
            Do
                If strinput(i).Trim.Contains("[spline]") Then
                    ' The referenced file path sits two lines below a [spline] or [object] tag,
                    ' for example "[object]", a middle line, then the path. Each path is kept only
                    ' once per list.
                    Dim act As String = strinput(i + 2).Trim
                    Dim avail As Boolean = False
                    For Each p As String In splines
                        If p = act Then
                            avail = True
                            Exit For
                        End If
                    Next
                    If avail = False Then
                        splines.Add(act)
                    End If
                ElseIf strinput(i).Trim.Contains("[object]") Then
                    Dim act As String = strinput(i + 2).Trim
                    Dim avail As Boolean = False
                    For Each p As String In objects
                        If p = act Then
                            avail = True
                            Exit For
                        End If
                    Next
                    If avail = False Then
                        objects.Add(act)
                    End If
                End If
                i = i + 1
            Loop Until i >= strinput.Length
            acti = acti + 1
            bgw_loadmap.ReportProgress(acti, files.Count + 2)
        Next

        Dim strinput2() As String = My.Computer.FileSystem.ReadAllText(txt_s1_omsipath.Text & "\Maps\" & My.Resources.MapName & "\global.cfg", System.Text.Encoding.GetEncoding(1250)).Split(vbNewLine)
        i = 0
        Do
            ' Each [groundtex] entry adds the next two lines as texture paths. Unlike splines and
            ' objects, these are not de-duplicated.
            If strinput2(i).Trim.Contains("[groundtex]") Then
                textures.Add(strinput2(i + 1).Trim)
                textures.Add(strinput2(i + 2).Trim)
            End If
            i = i + 1
        Loop Until i >= strinput2.Length
        acti = acti + 1
        bgw_loadmap.ReportProgress(acti, files.Count + 2)
        ' -4 is reported last so that fillListBoxes runs only after all three lists have been
        ' stored on the form.
        bgw_loadmap.ReportProgress(-1, objects)
        bgw_loadmap.ReportProgress(-2, splines)
        bgw_loadmap.ReportProgress(-4, textures)
    End Sub
    Private Sub bgw_loadmap_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw_loadmap.ProgressChanged
        If e.ProgressPercentage = -1 Then
            Me.objects = e.UserState
        ElseIf e.ProgressPercentage = -2 Then
            Me.splines = e.UserState
        ElseIf e.ProgressPercentage = -4 Then
            Me.textures = e.UserState
            fillListBoxes()
        Else
            ' Non-negative codes are ordinary progress values, and UserState then carries the
            ' total. The Try guards the assignment of Maximum from that untyped value.
            pb_s5_progress.Value = e.ProgressPercentage
            Try
                pb_s5_progress.Maximum = e.UserState
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows only the referenced files that do not exist relative to the OMSI folder. The next
    ''' button is enabled, and the refresh button hidden, only when all three lists come out empty.
    ''' </summary>
    Sub fillListBoxes()
        lb_objects.Items.Clear()
        lb_splines.Items.Clear()
        lb_textures.Items.Clear()
        For Each s As String In objects
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(txt_s1_omsipath.Text, s)) = False Then
                lb_objects.Items.Add(s)
            End If
        Next
        For Each s As String In splines
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(txt_s1_omsipath.Text, s)) = False Then
                lb_splines.Items.Add(s)
            End If
        Next
        For Each s As String In textures
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(txt_s1_omsipath.Text, s)) = False Then
                lb_textures.Items.Add(s)
            End If
        Next
        If lb_objects.Items.Count = 0 And lb_splines.Items.Count = 0 And lb_textures.Items.Count = 0 Then
            cmd_s5_weiter.Enabled = True
            cmd_s5_weiter.Style = MetroSuite.Design.Style.Light
            lbl_s5_caption.Text = "Alle benötigten Addons sind installiert!"
            lbl_s5_caption.BackColor = Color.White
            cmd_s5_refresh.Visible = False
        Else
            cmd_s5_weiter.Enabled = False
            cmd_s5_weiter.Style = MetroSuite.Design.Style.Dark
            lbl_s5_caption.Text = "Bitte installieren sie die unten aufgeführten Dateien!"
            lbl_s5_caption.BackColor = Color.IndianRed
            cmd_s5_refresh.Visible = True
        End If
    End Sub

    Private Sub cmd_s5_refresh_Click(sender As Object, e As EventArgs) Handles cmd_s5_refresh.Click
        ' Rescans the map after the user installs add-ons. A scan that is still running is not
        ' started twice.
        If Not bgw_loadmap.IsBusy Then bgw_loadmap.RunWorkerAsync()
    End Sub

    Private Sub cmd_zwischenablage_object_Click(sender As Object, e As EventArgs) Handles cmd_zwischenablage_object.Click
        zwischenablage(lb_objects)
    End Sub

    Private Sub cmd_zwischenablage_spline_Click(sender As Object, e As EventArgs) Handles cmd_zwischenablage_spline.Click
        zwischenablage(lb_splines)
    End Sub

    Private Sub cmd_zwischenablage_text_Click(sender As Object, e As EventArgs) Handles cmd_zwischenablage_text.Click
        zwischenablage(lb_textures)
    End Sub

    ''' <summary>
    ''' Joins the list entries with line breaks for the clipboard. The empty check matters because
    ''' Clipboard.SetText throws on an empty string.
    ''' </summary>
    Sub zwischenablage(lb As ListBox)
        Dim text As String = ""
        For Each s As String In lb.Items
            text = text & s & vbNewLine
        Next
        If text <> "" Then Clipboard.SetText(text)
    End Sub

    Private Sub cmd_s5_weiter_Click(sender As Object, e As EventArgs) Handles cmd_s5_weiter.Click
        For Each s As String In My.Computer.FileSystem.GetFiles(path & "\AILists\", FileIO.SearchOption.SearchAllSubDirectories, "*.cfg")
            'Unter Mono liefert GetFiles den Pfad mit "/", daher beide Seiten mit "\" vergleichen
            cmb_s6_ailists.Items.Add(s.Replace("/", "\").Replace(path.Replace("/", "\") & "AILists\", "").Replace(".cfg", ""))
        Next
        changeTab(tp_6)
    End Sub

    Private Sub cmb_s6_ailists_TextChanged(sender As Object, e As EventArgs) Handles cmb_s6_ailists.TextChanged, cmb_s6_ailists.SelectedIndexChanged
        lv_ailist.Groups.Clear()
        lv_ailist.Items.Clear()
        Dim strinput() As String
        Dim i As Integer = 0
        ' Rebuilds the preview from scratch each time the chosen AI list changes.
        strinput = My.Computer.FileSystem.ReadAllText(path & "AILists\" & cmb_s6_ailists.Text & ".cfg", System.Text.Encoding.GetEncoding(1250)).Split(vbNewLine)
        i = 0
        Dim group As ListViewGroup
        Do
            ' In an [aigroup_2] block, the line after the tag names the group. Vehicle lines start
            ' three lines after the tag and run until [end]. Only the first tab-separated field of
            ' each line is shown.
            If strinput(i).Trim.Contains("[aigroup_2]") Then
                group = New ListViewGroup(strinput(i + 1))
                lv_ailist.Groups.Add(group)
                i = i + 3
                Do
                    Try
                        lv_ailist.Items.Add(New ListViewItem(strinput(i).Trim.Split(vbTab)(0), group))
                    Catch

                    End Try
                    i = i + 1
                Loop Until strinput(i).Trim.Contains("[end]")
            ElseIf strinput(i).Trim.Contains("[aigroup_depot]") Then
                group = New ListViewGroup(strinput(i + 1))
                lv_ailist.Groups.Add(group)
            ElseIf strinput(i).Trim.Contains("[aigroup_depot_typgroup_2]") Then
                Try
                    lv_ailist.Items.Add(New ListViewItem(strinput(i + 1).Trim.Split(vbTab)(0), group))
                Catch

                End Try
            ElseIf strinput(i).Trim.Contains("[ailist]") Then
                ' In an [ailist] block, the line three below the tag holds the entry count, and
                ' the entries follow directly. For example, a count of 2 reads the lines four and
                ' five below the tag. These items are not placed in any group.
                Dim cnt As Integer = strinput(i + 3)
                i = i + 4
                Do While cnt > 0
                    Try
                        lv_ailist.Items.Add(New ListViewItem(strinput(i).Trim.Split(vbTab)(0)))
                    Catch

                    End Try
                    i = i + 1
                    cnt = cnt - 1
                Loop
            End If
            ' After an [aigroup_2] block, i points at its [end] line, so this step moves past it.
            i = i + 1
        Loop Until i >= strinput.Length
    End Sub

    Private Sub cmd_s6_weiter_Click(sender As Object, e As EventArgs) Handles cmd_s6_weiter.Click
        ' Copies every AI list into the map folder. The chosen one is also written over the map's
        ' ailists.cfg, which is what the game loads.
        My.Computer.FileSystem.CopyDirectory(path & "\AILists\", txt_s1_omsipath.Text & "\Maps\" & My.Resources.MapName & "\AILists\", True)
        My.Computer.FileSystem.CopyFile(path & "\AILists\" & cmb_s6_ailists.Text & ".cfg", txt_s1_omsipath.Text & "\Maps\" & My.Resources.MapName & "\ailists.cfg", True)
        changeTab(tp_7)
    End Sub

    Private Sub cmd_s7_fin_Click(sender As Object, e As EventArgs) Handles cmd_s7_fin.Click
        ' The Left position of the switch means the user chose to start OMSI after closing.
        If sw_s7_start.Status = MetroSuite.MetroSwitch.CurrentStatus.Left Then
            Process.Start(txt_s1_omsipath.Text & "\OMSI.exe")
        End If
        ' The scratch folder is removed before End, which stops the application at once.
        My.Computer.FileSystem.DeleteDirectory(path, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Also cleans up the scratch folder when the window is closed some other way. The
        ' existence check avoids an exception if no download ever created the folder.
        If My.Computer.FileSystem.DirectoryExists(path) Then
            My.Computer.FileSystem.DeleteDirectory(path, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub
End Class
