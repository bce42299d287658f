Imports System.Threading
Imports Xunit

''' <summary>
''' The program's windows live on one thread with a message loop, as in the running program. The
''' tests hand their steps to that thread with Run and wait for the result.
''' </summary>
Public NotInheritable Class UIThread
    Implements IDisposable

    Private ReadOnly loopThread As Thread
    Private marshal As Control

    Public Sub New()
        Dim ready As New ManualResetEvent(False)
        loopThread = New Thread(Sub()
                                    marshal = New Control()
                                    marshal.CreateControl()
                                    Dim handle As IntPtr = marshal.Handle
                                    ready.Set()
                                    Application.Run()
                                End Sub)
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.IsBackground = True
        loopThread.Start()
        ready.WaitOne()
    End Sub

    Public Sub Run(ByVal steps As Action)
        marshal.Invoke(steps)
    End Sub

    Public Function Run(Of T)(ByVal steps As Func(Of T)) As T
        Return DirectCast(marshal.Invoke(steps), T)
    End Function

    ' Checks the condition on the window thread until it holds or the seconds are up.
    Public Function WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Thread.Sleep(50)
        Loop While Date.Now < deadline
        Return False
    End Function

    ' Every window is disposed on its own thread (Mono's finalizer of an undisposed tool strip
    ' control host fails), then the loop ends.
    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    frm.Dispose()
                Next
                marshal.Dispose()
                Application.ExitThread()
            End Sub)
        loopThread.Join()
    End Sub

End Class

<CollectionDefinition("VelnoVan windows")>
Public Class VelnoVanWindows
    Implements ICollectionFixture(Of UIThread)
End Class
