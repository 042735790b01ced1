Imports System.Threading

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' Runs Form1 as the program does: on an STA thread of its own, with its messages pumped.
Module Gui
    Public ReadOnly Package As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "mapserver", "package")

    Sub RunForm(body As Action(Of Form1))
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim f As New Form1
                                Try
                                    f.Show()
                                    body(f)
                                Catch ex As Exception
                                    err = ex
                                Finally
                                    f.Dispose()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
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
End Module
