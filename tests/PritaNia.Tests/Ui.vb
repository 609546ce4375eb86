Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program runs. A modal dialog that
''' opens meanwhile is recorded in Dialogs (caption and message) and closed, so no test hangs.
''' </summary>
Public Module Ui
    Private host As Control
    Private ReadOnly started As New ManualResetEvent(False)
    Public ReadOnly Dialogs As New List(Of String)
    ''' <summary>While set, a modal dialog goes first to this answerer, which tells whether it took it.</summary>
    Public Answerer As Func(Of Form, Boolean)

    Private Sub Loop_()
        host = New Control
        host.CreateControl()
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        started.Set()
        Application.Run()
    End Sub

    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.Modal AndAlso Not (Answerer IsNot Nothing AndAlso Answerer(f)) Then
                Dim text As String = f.Text
                For Each field In f.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                    If field.FieldType Is GetType(String) AndAlso field.Name.ToLower.Contains("text") Then text &= " | " & CStr(field.GetValue(f))
                Next
                Dialogs.Add(text)
                f.DialogResult = DialogResult.Cancel
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(action As Action)
        SyncLock started
            If host Is Nothing Then
                Dim t As New Thread(AddressOf Loop_) With {.IsBackground = True}
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
                started.WaitOne()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        ' The action waits while the program is inside a message pump of its own (DoEvents, a
        ' dialog), as a user's click is taken only once the program is back at rest.
        Dim ran As Boolean = False
        While Not ran
            host.Invoke(Sub()
                            Dim stack As String = Environment.StackTrace
                            If stack.Contains("Application.DoEvents") OrElse stack.Contains("ShowDialog") Then Exit Sub
                            ran = True
                            Try
                                action()
                            Catch ex As Exception
                                failure = ex
                            End Try
                        End Sub)
            If Not ran Then Thread.Sleep(50)
        End While
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the program run until the condition holds or the time is up; tells whether it holds.</summary>
    Public Function Until(condition As Func(Of Boolean), Optional milliseconds As Integer = 5000) As Boolean
        Dim limit = Now.AddMilliseconds(milliseconds)
        While Not condition() AndAlso Now < limit
            Wait(100)
        End While
        Return condition()
    End Function

    ''' <summary>Lets the program's timers and messages run for the given time.</summary>
    Public Sub Wait(milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub
End Module
