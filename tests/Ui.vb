Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's steps on one thread, as the program runs its forms (the default instances
''' belong to the thread that first asks for them), and answers the message boxes they show.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Loop_ As Thread = StartLoop()
    ''' <summary>The text of each message box shown, in order.</summary>
    Public ReadOnly Said As New List(Of String)
    ''' <summary>What the next message boxes are answered.</summary>
    Public Answer As DialogResult = DialogResult.Yes

    Private Function StartLoop() As Thread
        Dim t As New Thread(Sub()
                                Dim boxes As New Windows.Forms.Timer With {.Interval = 100}
                                AddHandler boxes.Tick, AddressOf CloseBoxes
                                boxes.Start()
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Said.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Runs steps on the forms' thread and rethrows what fails there.</summary>
    Public Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Said.Clear()
                             Answer = DialogResult.Yes
                             steps()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    ''' <summary>Lets the forms handle what is queued for them (Activated, paints).</summary>
    Public Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>The screen comes to the front, as the handheld's window system brings it.</summary>
    Public Sub Activate(ByVal form As Form)
        Pump()
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
    End Sub

    ''' <summary>Logs in as user 007, which opens the connections, and gives the main menu.</summary>
    Public Function MainMenu() As BeltaLor.FrmInicio
        Dim login = BeltaLor.My.MyProject.Forms.FrmUser
        login.Show()
        login.TxtUserID.Text = "7"
        login.BtOK.PerformClick()
        Return BeltaLor.My.MyProject.Forms.FrmInicio
    End Function

    ''' <summary>A key pressed in control, as the handheld's keypad sends it.</summary>
    Public Sub Press(ByVal control As Control, ByVal key As Keys)
        control.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>A tap on a grid's row.</summary>
    Public Sub Tap(ByVal grid As DataGrid, ByVal row As Integer)
        Dim cell = grid.GetCellBounds(row, 0)
        Dim tap As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        For Each raise In {"OnMouseDown", "OnMouseUp"}
            grid.GetType().GetMethod(raise, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {tap})
        Next
    End Sub
End Module
