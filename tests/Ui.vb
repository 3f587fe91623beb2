Imports System.Collections.Concurrent
Imports System.Threading
Imports Microsoft.Win32

''' <summary>
''' Runs every test's steps on one thread with a message loop, as the program runs its forms, gives
''' each test a fresh settings key with small memory fills, and closes the message boxes a step opens.
''' </summary>
Public Module Ui
    Public Const Key As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster"
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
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

    ''' <summary>Runs body on the forms' thread after resetting the settings.</summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Registry.CurrentUser.DeleteSubKeyTree("Software\Gartalin Ultimate Tools", False)
                         ' A new profile under Mono has no Run key, unlike one on Windows.
                         Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Run", False)
                         Registry.SetValue(Key, "OptUp", 2, RegistryValueKind.DWord)
                         Registry.SetValue(Key, "OptManRec", 2, RegistryValueKind.DWord)
                         Registry.SetValue(Key, "Pass", 1, RegistryValueKind.DWord)
                         Registry.SetValue(Key, "TryRecover", 1, RegistryValueKind.DWord)
                         Registry.SetValue(Key, "RecoverTries", 1, RegistryValueKind.DWord)
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Lets the message loop run for the given time, so timers tick and handlers run.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While clock.ElapsedMilliseconds < ms
    End Sub

    ''' <summary>Runs body and closes each modal window it opens; gives back their captions.</summary>
    Public Function Answering(ByVal body As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim closer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal Then
                                            captions.Add(f.Text)
                                            f.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            body()
        Finally
            closer.Dispose()
        End Try
        Return captions
    End Function
End Module
