Imports System.IO
Imports System.Reflection

' Opens the program's forms the way FormMain does (DemoTools.ShowForm), in a copy of the program's
' Data and Media folders, and gives the grid the user's mouse and keyboard input through its own handlers.
Public Module TestTools

    Private fProgramFolder As String
    ' Exceptions thrown out of the forms' event handlers (Mono would otherwise end the message loop).
    Public ReadOnly Errors As New List(Of Exception)

    ' Makes a fresh copy of the program's Data and Media folders and makes the current directory two levels below it,
    ' where the program's ..\..\Data paths find it. Returns the copy's Data folder.
    Public Function UseProgramFolder() As String
        If fProgramFolder Is Nothing Then
            AddHandler Application.ThreadException, Sub(sender, e) Errors.Add(e.Exception)
            Dim src As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../iGridDemo"))
            Dim root As String = Path.Combine(Path.GetTempPath(), "iGridDemoTests" & Process.GetCurrentProcess().Id)
            For Each folder As String In New String() {"Data", "Media"}
                For Each f As String In Directory.GetFiles(Path.Combine(src, folder))
                    Directory.CreateDirectory(Path.Combine(root, folder))
                    File.Copy(f, Path.Combine(root, folder, Path.GetFileName(f)), True)
                Next
            Next
            fProgramFolder = Path.Combine(root, "bin", "Debug")
            Directory.CreateDirectory(fProgramFolder)
        End If
        Environment.CurrentDirectory = fProgramFolder
        Return Path.GetFullPath(Path.Combine(fProgramFolder, "..", "..", "Data"))
    End Function

    Public Function Open(ByVal formType As Type) As Form
        UseProgramFolder()
        ' The display's own pointer goes to the corner, so that no real mouse event reaches the new form.
        Cursor.Position = Point.Empty
        Dim f As Form = DemoTools.ShowForm(formType)
        Application.DoEvents()
        Return f
    End Function

    Public Function GridOf(ByVal parent As Control, Optional ByVal name As String = "fGrid") As iGrid
        Dim found() As Control = parent.Controls.Find(name, True)
        If found.Length > 0 AndAlso TypeOf found(0) Is iGrid Then Return DirectCast(found(0), iGrid)
        For Each c As Control In parent.Controls
            If TypeOf c Is iGrid Then Return DirectCast(c, iGrid)
            Dim inner As iGrid = GridOf(c, name)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ' Calls a control's own protected input handler (OnMouseDown, OnKeyDown, ...), as Windows Forms does.
    Public Sub Raise(ByVal target As Control, ByVal handler As String, ByVal e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
        Application.DoEvents()
    End Sub

    Public Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Function Painted(ByVal grid As iGrid) As Bitmap
        Dim b As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(b, New Rectangle(Point.Empty, grid.Size))
        Return b
    End Function

    ' True when the action makes the control repaint.
    Public Function Repaints(ByVal target As Control, ByVal action As Action) As Boolean
        Dim repainted As Boolean = False
        AddHandler target.Invalidated, Sub() repainted = True
        action()
        Return repainted
    End Function

    Public Function Center(ByVal r As Rectangle) As Point
        Return New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
    End Function

    Public Sub Click(ByVal target As Control, ByVal p As Point, Optional ByVal twice As Boolean = False)
        Dim e As New MouseEventArgs(MouseButtons.Left, If(twice, 2, 1), p.X, p.Y, 0)
        Raise(target, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
        Raise(target, "OnMouseDown", e)
        Raise(target, "OnMouseUp", e)
        Raise(target, "OnClick", e)
        Raise(target, "OnMouseClick", e)
        If twice Then
            Raise(target, "OnDoubleClick", e)
            Raise(target, "OnMouseDoubleClick", e)
        End If
    End Sub

    Public Sub PressKey(ByVal target As Control, ByVal key As Keys)
        Raise(target, "OnKeyDown", New KeyEventArgs(key))
        Raise(target, "OnKeyUp", New KeyEventArgs(key))
    End Sub

    Public Sub TypeText(ByVal target As Control, ByVal text As String)
        For Each ch As Char In text
            Raise(target, "OnKeyPress", New KeyPressEventArgs(ch))
        Next
    End Sub

    Public PreviewDocument As System.Drawing.Printing.PrintDocument

    ' Runs the action while a timer notes the text of each message box that opens and closes it with the
    ' given answer (and a print preview dialog: its document in PreviewDocument, handed to onPreview while the
    ' dialog is open). Mono's message box form keeps its text in the field msgbox_text.
    Public Function AnswerBoxes(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal onPreview As Action(Of System.Drawing.Printing.PrintDocument) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In New ArrayList(Application.OpenForms)
                                           Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           If field IsNot Nothing Then
                                               shown.Add(CStr(field.GetValue(f)))
                                               f.DialogResult = answer
                                           End If
                                           If TypeOf f Is PrintPreviewDialog Then
                                               PreviewDocument = DirectCast(f, PrintPreviewDialog).Document
                                               If onPreview IsNot Nothing Then onPreview(PreviewDocument)
                                               f.DialogResult = DialogResult.Cancel
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
            Application.DoEvents()
        End Using
        Return shown
    End Function

    Public Sub CloseAll()
        AnswerBoxes(Sub()
                        For Each f As Form In New ArrayList(Application.OpenForms)
                            If Not TypeOf f Is FormMain Then f.Close()
                        Next
                    End Sub)
    End Sub

End Module
