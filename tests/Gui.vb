Imports System.Threading

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' Runs Form1 as the program does: shown on an STA thread, with its messages pumped.
Module Gui
    Public ReadOnly Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
    Public ReadOnly TempFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\OMSI-Map\"

    ' One UI thread for all tests, as Mono's WinForms keeps to the thread it started on.
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly UiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub RunForm(body As Action(Of Form1))
        Dim err As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Dim f As New Form1
                         Try
                             f.Show()
                             body(f)
                         Catch ex As Exception
                             err = ex
                         Finally
                             f.Dispose()
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the form hangs")
        End Using
        If err IsNot Nothing Then Throw New Exception(err.ToString())
    End Sub

    Sub PumpUntil(condition As Func(Of Boolean), Optional seconds As Integer = 60)
        Dim sw = Stopwatch.StartNew()
        Do Until condition()
            If sw.Elapsed.TotalSeconds > seconds Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' A fresh copy of the OMSI stand-in, as a user copies it somewhere.
    Function CopyOmsi() As String
        Dim omsi As String = IO.Path.Combine(IO.Path.GetTempPath(), "omsi-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(IO.Path.Combine(Stubs, "omsi"), omsi)
        Return omsi
    End Function

    ' Steps 1 to 4 as a user goes through them, until step 5 has checked the addons.
    Sub InstallTo(f As Form1, omsi As String)
        f.txt_s1_omsipath.Text = omsi
        f.cmd_s1_weiter.PerformClick()
        f.cmd_s2_weiter.PerformClick()
        PumpUntil(Function() f.MetroTabControl1.SelectedTab Is f.tp_5 AndAlso Not f.bgw_loadmap.IsBusy)
    End Sub
End Module
