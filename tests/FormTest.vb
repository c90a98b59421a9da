<Assembly: CollectionBehavior(MaxParallelThreads:=1)>

''' <summary>
''' Starts the main window as the program does, on the one test thread that My.Forms keeps its
''' default instances on, with the settings back at their defaults and the IP check pointed at
''' the stand-in service (stubs/CheckIP) on this machine.
''' </summary>
<Collection("Forms")>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const ServiceAddress As String = "http://127.0.0.1:48080/"
    Private Shared ReadOnly Service As Net.HttpListener = CheckIP.Service.Start(48080)

    Protected Main As Form1

    Protected Sub New()
        My.Settings.Reset()
        My.Settings("IPCheckServer") = ServiceAddress
        Start()
    End Sub

    Protected Sub Start()
        My.MyProject.Forms.Form1 = Nothing
        Main = My.MyProject.Forms.Form1
        ' Application.Run under Mono activates the main form once it is shown.
        Main.Show()
        Main.Activate()
    End Sub

    ''' <summary>Opens a dialog from the menu and runs body inside it, while it is shown.</summary>
    Protected Sub WithDialog(ByVal item As ToolStripMenuItem, ByVal dialog As Form, ByVal body As Action)
        Dim failure As Exception = Nothing
        Main.BeginInvoke(Sub()
                             Try
                                 body()
                             Catch ex As Exception
                                 failure = ex
                                 dialog.Close()
                             End Try
                         End Sub)
        item.PerformClick()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Runs the window's messages until done holds, for five seconds at most.</summary>
    Protected Sub Pump(ByVal done As Func(Of Boolean))
        Dim Until = Now.AddSeconds(5)
        While Not done() AndAlso Now < Until
            Application.DoEvents()
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        My.MyProject.Forms.Form1 = Nothing
        My.MyProject.Forms.Form4 = Nothing
        My.MyProject.Forms.Form5 = Nothing
    End Sub

End Class
