' Builds a two-column grid when the form loads, then starts three background threads that each
' post up to 1000 messages, pausing 0.5, 1.5 and 5 seconds between posts. Each thread hands its
' message and row colour to the grid's owning UI thread through Invoke, because WinForms controls
' must be changed from that thread. AddMessageToGrid runs there and inserts each row at the top,
' so the newest message is listed first.
Imports EvteRio.Windows.iGridLib
Imports System.Threading

Partial Public Class FormMultithreading

    Private fThread1 As Thread
    Private fThread2 As Thread
    Private fThread3 As Thread

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub FormMultithreading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As iGCol = fGrid.Cols.Add("ID")
        c.Width = 30
        c.AllowSizing = False
        c = Nothing
        fGrid.Cols.Add("Message")

        fGrid.AutoResizeCols = True
        fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)

        Me.fThread1 = New Thread(AddressOf Me.Thread1Procedure)
        Me.fThread1.Start()

        Me.fThread2 = New Thread(AddressOf Me.Thread2Procedure)
        Me.fThread2.Start()

        Me.fThread3 = New Thread(AddressOf Me.Thread3Procedure)
        Me.fThread3.Start()
    End Sub

    ''' <summary>
    ''' The signature matches AddMessageToGrid so Invoke can call it with an object array holding
    ''' the message and colour.
    ''' </summary>
    Public Delegate Sub AddMessageToGridDelegate(ByVal message As String, ByVal color As Color)

    Private Sub Thread1Procedure()
        For i As Integer = 0 To 999
            ' Invoke blocks until the row is added on the UI thread, so this thread posts one row
            ' at a time.
            Me.fGrid.Invoke(New AddMessageToGridDelegate(AddressOf AddMessageToGrid), New Object() {"Thread #1 has posted the message #" & i.ToString(), Color.LightBlue})
            Thread.Sleep(500)
        Next i
    End Sub

    Private Sub Thread2Procedure()
        For i As Integer = 0 To 999
            Me.fGrid.Invoke(New AddMessageToGridDelegate(AddressOf AddMessageToGrid), New Object() {"Thread #2 has posted the message #" & i.ToString(), Color.LightGreen})
            Thread.Sleep(1500)
        Next i
    End Sub

    Private Sub Thread3Procedure()
        For i As Integer = 0 To 999
            Me.fGrid.Invoke(New AddMessageToGridDelegate(AddressOf AddMessageToGrid), New Object() {"Thread #3 has posted the message #" & i.ToString(), Color.LightSalmon})
            Thread.Sleep(5000)
        Next i
    End Sub

    Private Sub AddMessageToGrid(ByVal message As String, ByVal color As Color)
        With Me.fGrid.Rows.Insert(0)
            With .Cells(0)
                ' The count is read after the insert, so the first message shows 1 and the third
                ' shows 3, counting across all threads.
                .Value = Me.fGrid.Rows.Count
                .BackColor = color
            End With
            With .Cells(1)
                .Value = message
                .BackColor = color
            End With
        End With
    End Sub

End Class
