' Provides shared helpers for a set of grid demo forms: opening demo forms with a help menu,
' showing tip-of-the-day and sample-description windows, opening OLE DB connections to Access
' sample databases, loading and saving a customers DataSet as XML, and running print preview.
' Settings and help text come from one XML document that AdjustDoc reads lazily. Every Get...Node
' helper and the properties at the end query that document by XPath, setters change it only in
' memory, and SaveProperties writes it back. Help windows are shown through a one-millisecond
' timer whose Tick handler reads the shared fForm, so ShowHelp must set that field before the
' tick. Tips, tip indexes and descriptions are cached per form type after their first lookup.
Imports System.IO
Imports System.Data.OleDb
Imports System.Xml
Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.Printing

Public Class DemoTools
    ''' <summary>
    ''' Win32 PlaySound from winmm. The Shared Sub PlaySound below overloads this name with a
    ''' different signature, so calls with three arguments reach this declaration.
    ''' </summary>
    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySound" (ByVal pszSound As String, ByVal hmod As IntPtr, ByVal fdwSound As Integer) As Boolean

    ''' <summary>
    ''' Added together they give &amp;H20001: the string is taken as a file path, and the call
    ''' returns while the sound plays.
    ''' </summary>
    Private Const SND_FILENAME As Integer = &H20000, SND_ASYNC As Integer = &H1
    ''' <summary>
    ''' All file paths are relative, so they resolve against the process's current directory, two
    ''' levels up and then into Data or Media.
    ''' </summary>
    Private Const cCustomersSchemeFile As String = "..\..\Data\MyCustomersScheme.xml"
    Private Const cCustomersDataFile As String = "..\..\Data\MyCustomers.xml"
    Private Const cDemoToolsDataFile As String = "..\..\Data\DemoTools.xml"
    Private Const cWavFileExpandCollapse As String = "..\..\Media\expand.wav"

    ''' <summary>
    ''' Jet 4.0 OLE DB provider opening an Access .mdb file. The provider is 32-bit, so Open
    ''' succeeds only in a 32-bit process.
    ''' </summary>
    Private Const cSampleDBConnectionString As String = _
        "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=..\..\Data\Customers.mdb;"

    Private Const cBindingDBConnectionString As String = _
        "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=..\..\Data\Binding.mdb;"

    ''' <summary>
    ''' Element names used to build the XPath queries. Per-form settings live under an element named
    ''' after the form type's Name, and main-form settings live under FormMain.
    ''' </summary>
    Private Const cRootNodeName As String = "DemoTools"
    Private Const cTipsNodeName As String = "Tips"
    Private Const cTipNodeName As String = "Tip"
    Private Const cTipIndexNodeName As String = "TipIndex"
    Private Const cSampleDescNodeName As String = "SampleDesc"
    Private Const cMainFormNodeName As String = "FormMain"
    Private Const cHelpTypeNodeName As String = "HelpType"
    Private Const cHeightNodeName As String = "Height"
    Private Const cGroupsNodeName As String = "Groups"
    Private Const cGroupNodeName As String = "Group"
    Private Const cExpandedAttributeName As String = "Expanded"
    Private Const cNameAttributeName As String = "Name"
    Private Const cVScrollBarValueNodeName As String = "VScrollBarValue"
    ''' <summary>
    ''' Returned by MainFormHeight when the Height node is missing or its text is not an integer.
    ''' </summary>
    Private Const cDefaultMainFormHeight As Integer = 433
    Private Const cShowHelpAtStartupNodeName As String = "ShowHelpAtStartup"
    Private Const cShowTipsNodeName As String = "ShowTips"
    Private Const cSampleDescHintWasShownNodeName As String = "SampleDescHintWasShown"
    Private Const cShowSampleDescNodeName As String = "ShowSampleDesc"
    Private Const cPrintInfoWasShownNodeName As String = "PrintInfoWasShown"
    Private Const cPrintInfoNodeName As String = "PrintInfo"
    Private Const cMainFormName As String = "FormMain"
    ''' <summary>
    ''' Caches keyed by form Type for tip arrays, description strings and current tip indexes. A
    ''' Nothing value is stored too, so a form with no tips or no description is not searched for
    ''' again.
    ''' </summary>
    Private Shared fTips As New Hashtable
    Private Shared fSampleDescs As New Hashtable
    Private Shared fTipIndexes As New Hashtable
    ''' <summary>
    ''' Recreated by each ShowHelp call. Its Tick handler shows the help window and stops the timer.
    ''' </summary>
    Private Shared fTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Form most recently passed to ShowHelp. ShowTip, ShowSampleDesc, their Closed handlers,
    ''' SaveTipIndex and GetTipIndexNode all read it, so it must point at the demo whose help is
    ''' open.
    ''' </summary>
    Private Shared fForm As Form
    Private Shared fFormTip As FormTipOfTheDay
    Private Shared fFormSampleDesc As FormSampleDesc
    ''' <summary>
    ''' Settings document loaded by AdjustDoc. It stays Nothing until then, or when the file cannot
    ''' be opened.
    ''' </summary>
    Private Shared fDoc As XmlDocument
    Private Shared fSampleDBConnection As OleDbConnection
    Private Shared fBindingDBConnection As OleDbConnection
    Private Shared fForms As Hashtable ' form type is the key; value - form instance
    Private Shared fIcon As Icon
    ''' <summary>
    ''' Created and configured on the first print preview and reused afterwards.
    ''' </summary>
    Private Shared fPrintManager As iGPrintManager

    ''' <summary>
    ''' Menu that ShowForm attaches to each demo form: Print &gt; Print Preview, and Help &gt;
    ''' Sample Description, Tip of the Day, About. Handlers act on the owner form held in this
    ''' class's own fForm, which hides the outer shared fForm.
    ''' </summary>
    Private Class MenuHelp
        Inherits MainMenu

        Private fForm As Form

        Public Sub New(ByVal ownerForm As Form, ByVal sampleDescEnabled As Boolean, ByVal tipsEnabled As Boolean)
            fForm = ownerForm
            Dim myMenuItemPrint As MenuItem = MyBase.MenuItems.Add("&Print")
            Dim myMenuItemPrintPreview As MenuItem = myMenuItemPrint.MenuItems.Add("&Print Preview")
            AddHandler myMenuItemPrintPreview.Click, AddressOf myMenuItemPrintPreview_Click
            Dim myMenuItemHelp As MenuItem = MyBase.MenuItems.Add("&Help")

            Dim myMenuItemDescription As MenuItem = myMenuItemHelp.MenuItems.Add("&Sample Description")
            AddHandler myMenuItemDescription.Click, AddressOf myMenuItemDescription_Click
            ' Disabled when the settings file holds no description for the form type, as
            ' CanLoadSampleDescription reports.
            myMenuItemDescription.Enabled = sampleDescEnabled

            Dim myMenuItemTips As MenuItem = myMenuItemHelp.MenuItems.Add("&Tip of the Day")
            AddHandler myMenuItemTips.Click, AddressOf myMenuItemTips_Click
            myMenuItemTips.Enabled = tipsEnabled

            ' The text "-" makes this item a separator line.
            myMenuItemHelp.MenuItems.Add("-")

            Dim myMenuItemAbout As MenuItem = myMenuItemHelp.MenuItems.Add("&About iGrid.NET...")
            AddHandler myMenuItemAbout.Click, AddressOf myMenuItemAbout_Click
        End Sub

        Private Sub myMenuItemTips_Click(ByVal sender As Object, ByVal e As EventArgs)
            ShowTips(fForm)
        End Sub

        Private Sub myMenuItemDescription_Click(ByVal sender As Object, ByVal e As EventArgs)
            ShowDescription(fForm)
        End Sub

        ''' <summary>
        ''' About and print preview both act on the first visible grid that FindGrid returns; with
        ''' no such grid the click does nothing.
        ''' </summary>
        Private Sub myMenuItemAbout_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim grid As iGrid = FindGrid(fForm)
            If (Not grid Is Nothing) Then
                grid.About()
            End If
        End Sub

        Private Sub myMenuItemPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim grid As iGrid = FindGrid(fForm)
            If (Not grid Is Nothing) Then
                ShowPrintPreview(grid)
            End If
        End Sub

        ''' <summary>
        ''' Depth-first search of the control tree in Controls order that returns the first visible
        ''' iGrid or subclass, or Nothing if there is none. A grid's own children are not searched,
        ''' and a hidden grid is skipped so the search continues with the next sibling.
        ''' </summary>
        Private Shared Function FindGrid(ByVal parent As Control) As iGrid
            For Each ctrl As Control In parent.Controls
                Dim grid As iGrid
                If GetType(iGrid).IsAssignableFrom(ctrl.GetType()) Then
                    grid = DirectCast(ctrl, iGrid)
                Else
                    grid = FindGrid(ctrl)
                End If
                If (Not grid Is Nothing) AndAlso grid.Visible Then
                    Return grid
                End If
            Next ctrl
            Return Nothing
        End Function
    End Class

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Closes the sample database connection if one was opened; the field keeps the closed object.
    ''' </summary>
    Public Shared Sub Dispose()
        If Not DemoTools.fSampleDBConnection Is Nothing Then
            DemoTools.fSampleDBConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens a demo form of the given type, reusing the stored instance while it is still visible
    ''' and otherwise creating a new one through its public parameterless constructor. A new
    ''' instance gets the app icon and a MenuHelp whose items are enabled only if tips or a
    ''' description exist. The help window is then chosen from the HelpType saved for the type.
    ''' </summary>
    Public Shared Function ShowForm(ByVal type As Type) As Form
        If DemoTools.fForms Is Nothing Then
            DemoTools.fForms = New Hashtable
        End If
        If Not DemoTools.fForms.Contains(type) Then
            DemoTools.fForms.Add(type, Nothing)
        End If
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim demoForm As Form = DirectCast(DemoTools.fForms(type), Form)
        ' A closed or hidden form has Visible False, so it is replaced with a new instance rather
        ' than shown again.
        Dim formVisible As Boolean = (Not demoForm Is Nothing) AndAlso demoForm.Visible
        If Not formVisible Then
            demoForm = DirectCast(Activator.CreateInstance(type), Form)
            demoForm.Icon = AppIcon
            demoForm.Menu = New MenuHelp(demoForm, CanLoadSampleDescription(type), CanLoadTips(type))
        End If
        DemoTools.fForms(type) = demoForm
        demoForm.Show()
        demoForm.BringToFront()
        ' A missing help type means SampleDesc. If the user turned descriptions off, the type is
        ' switched to Tip and stored, so later openings skip this check.
        Dim formHelpType As HelpType = GetHelpType(type)
        If formHelpType = HelpType.SampleDesc AndAlso Not ShouldShowSampleDesc Then
            formHelpType = HelpType.Tip
            SetHelpType(type, formHelpType)
        End If
        ' With ShouldShowTips False, ShowHelp attaches no Tick handler for Tip, so no tip window
        ' appears.
        ShowHelp(demoForm, formHelpType, ShouldShowTips)

        ' if we have called ShowDescription() above, then next time the user re-opens this form,
        ' we should show the Tip of the Day instead of the sample description form,
        ' otherwise the Help window (SampleDescription) will be shown before Tip of the Day
        If formHelpType = HelpType.SampleDesc Then
            SetHelpType(type, HelpType.Tip)
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        Return demoForm
    End Function

    ''' <summary>
    ''' Builds an empty DataSet from the XML schema file. A missing file shows an error box and
    ''' returns Nothing, and any exception while reading is swallowed and also gives Nothing.
    ''' </summary>
    Public Shared Function CreateEmptyCustomersDataSet() As DataSet
        Try
            If System.IO.File.Exists(cCustomersSchemeFile) Then
                Dim customersDataSet As New DataSet("MyCustomersDS")
                customersDataSet.ReadXmlSchema(cCustomersSchemeFile)
                Return customersDataSet
            Else
                MessageBox.Show(Nothing, "Cannot find the following file: " & cCustomersSchemeFile, _
                    "iGridDemo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads the customers XML into a DataSet shaped by the schema. It returns Nothing when the
    ''' data file is missing (after an error box), when the schema cannot be loaded, or when ReadXml
    ''' throws.
    ''' </summary>
    Public Shared Function LoadCustomersData() As DataSet
        Try
            If System.IO.File.Exists(cCustomersDataFile) Then
                Dim customersDataSet As DataSet = CreateEmptyCustomersDataSet()
                If Not customersDataSet Is Nothing Then
                    customersDataSet.ReadXml(cCustomersDataFile)
                End If
                Return customersDataSet
            Else
                MessageBox.Show(Nothing, "Cannot find the following file: " & cCustomersDataFile, _
                    "iGridDemo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Overwrites the customers data file with indented UTF-16 XML holding data only, without an
    ''' inline schema, so LoadCustomersData needs the separate schema file to read it back. The
    ''' writer is closed even when WriteXml throws, and the exception then reaches the caller.
    ''' </summary>
    Public Shared Sub SaveCustomersData(ByVal dataSet As DataSet)
        Dim writer As XmlTextWriter = _
            New XmlTextWriter(cCustomersDataFile, System.Text.Encoding.Unicode)
        Try
            writer.Formatting = Formatting.Indented
            dataSet.WriteXml(writer, XmlWriteMode.IgnoreSchema)
        Finally
            writer.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the binding database once and keeps the open connection for later calls. If opening
    ''' fails, the field is reset to Nothing, an error box is shown, Nothing is returned, and the
    ''' next call tries again.
    ''' </summary>
    Public Shared Function GetBindingDBConnection() As OleDbConnection
        If fBindingDBConnection Is Nothing Then
            Try
                fBindingDBConnection = _
                    New OleDbConnection(cBindingDBConnectionString)
                fBindingDBConnection.Open()
            Catch
                fBindingDBConnection = Nothing
            End Try
        End If
        If fBindingDBConnection Is Nothing Then
            MessageBox.Show(Nothing, "The database connection cannot be initialized.", "iGridDemo", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return fBindingDBConnection
    End Function

    ''' <summary>
    ''' Runs the given SQL text unchanged against the sample database and returns the result table.
    ''' It returns Nothing when the connection cannot be opened, after GetSampleDBConnection has
    ''' shown the error. Exceptions from Fill reach the caller, and Fill leaves the already open
    ''' shared connection open.
    ''' </summary>
    Public Shared Function GetDataTableFromSampleDB(ByVal sqlClause As String) As DataTable
        Dim mySampleDBConnection As OleDbConnection = _
            DemoTools.GetSampleDBConnection()
        If fSampleDBConnection Is Nothing Then
            Return Nothing
        End If
        Dim table As New DataTable
        Dim dataAdapter As OleDbDataAdapter = _
            New OleDbDataAdapter(sqlClause, fSampleDBConnection)
        dataAdapter.Fill(table)
        Return table
    End Function

    ''' <summary>
    ''' Same open-once pattern as GetBindingDBConnection, for the sample database that Dispose later
    ''' closes.
    ''' </summary>
    Public Shared Function GetSampleDBConnection() As OleDbConnection
        If fSampleDBConnection Is Nothing Then
            Try
                fSampleDBConnection = _
                    New OleDbConnection(cSampleDBConnectionString)
                fSampleDBConnection.Open()
            Catch
                fSampleDBConnection = Nothing
            End Try
        End If
        If fSampleDBConnection Is Nothing Then
            MessageBox.Show(Nothing, "The database connection cannot be initialized.", "iGridDemo", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return fSampleDBConnection
    End Function

    ''' <summary>
    ''' Loads the settings document once. If the file cannot be opened, fDoc stays Nothing and the
    ''' load is retried on the next call. If the XML fails to parse, fDoc already holds the new
    ''' document and is not Nothing, so no retry happens.
    ''' </summary>
    Private Shared Sub AdjustDoc()
        If fDoc Is Nothing Then
            Try
                Dim dataStream As New FileStream(cDemoToolsDataFile, FileMode.Open)
                Dim reader As XmlTextReader = _
                    New XmlTextReader(dataStream)
                ' With no resolver, external DTDs or entities referenced by the file are not
                ' fetched.
                reader.XmlResolver = Nothing
                Try
                    fDoc = New XmlDocument()
                    fDoc.Load(reader)
                Finally
                    reader.Close()
                End Try
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the in-memory settings, including every value changed by the setters below, back to
    ''' the file. FileMode.Create truncates the old file first, and write errors are swallowed.
    ''' Nothing is written if the document never loaded.
    ''' </summary>
    Public Shared Sub SaveProperties()
        If Not DemoTools.fDoc Is Nothing Then
            Try
                Dim dataStream As New FileStream(cDemoToolsDataFile, FileMode.Create)
                Try
                    DemoTools.fDoc.Save(dataStream)
                Finally
                    dataStream.Close()
                End Try
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads the Expanded attribute of the named group under FormMain/Groups. A missing group, a
    ''' missing attribute, or text that Boolean.Parse rejects each give False.
    ''' </summary>
    Public Shared Function GetGroupExpanded(ByVal groupName As String) As Boolean
        Dim node As XmlNode = GetGroupExpandedNode(groupName)
        If Not node Is Nothing Then
            Try
                Return Boolean.Parse(node.Attributes(cExpandedAttributeName).Value)
            Catch
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Changes only the in-memory document, which SaveProperties persists. An unknown group name is
    ''' ignored.
    ''' </summary>
    Public Shared Sub SetGroupExpanded(ByVal groupName As String, ByVal value As Boolean)
        Dim node As XmlNode = GetGroupExpandedNode(groupName)
        If Not node Is Nothing Then
            node.Attributes(cExpandedAttributeName).InnerText = value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' The name is placed inside double quotes in the XPath predicate, so a name that itself
    ''' contains a double quote makes the expression invalid and SelectSingleNode throws.
    ''' </summary>
    Private Shared Function GetGroupExpandedNode(ByVal groupName As String) As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & _
                "/" & cGroupsNodeName & "/" & cGroupNodeName & _
                "[attribute::" & cNameAttributeName & " = """ & groupName & """]")
        End If
        Return Nothing
    End Function

    Private Shared Function GetShowTipsNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cShowTipsNodeName)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Advances the open tip window's index by one and wraps it, so the next tip-of-the-day starts
    ''' at the following tip: with 5 tips and TipIndex 4, the new value 5 is &gt;= 5 and becomes 0.
    ''' Both the per-type cache and the XML node are updated, so the new index is used in this
    ''' session and saved by SaveProperties.
    ''' </summary>
    Private Shared Sub SaveTipIndex()
        Dim tipIndexNode As XmlNode = GetTipIndexNode()
        If Not tipIndexNode Is Nothing And Not DemoTools.fFormTip.Tips Is Nothing Then
            Dim tipIndex As Integer = DemoTools.fFormTip.TipIndex + 1
            If tipIndex >= DemoTools.fFormTip.Tips.Length Then
                tipIndex = 0
            End If
            DemoTools.fTipIndexes(fForm.GetType()) = tipIndex
            tipIndexNode.InnerText = tipIndex.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Per-form node addressed by the type name of the shared fForm rather than by a parameter.
    ''' </summary>
    Private Shared Function GetTipIndexNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & fForm.GetType().Name & _
                "/" & cTipIndexNodeName)
        End If
        Return Nothing
    End Function

    Private Shared Function GetSampleDescHintWasShownNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cSampleDescHintWasShownNodeName)
        End If
        Return Nothing
    End Function

    Private Shared Function GetShowSampleDescNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cShowSampleDescNodeName)
        End If
        Return Nothing
    End Function

    Private Shared Function GetMainFormHeightNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cHeightNodeName)
        End If
        Return Nothing
    End Function

    Private Shared Function GetPrintInfoWasShownNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cPrintInfoWasShownNodeName)
        End If
        Return Nothing
    End Function

    Private Shared Function GetPrintInfoNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cPrintInfoNodeName)
        End If
        Return Nothing
    End Function

    Private Shared Function GetMainFormVScrollBarValueNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cVScrollBarValueNodeName)
        End If
        Return Nothing
    End Function


    Private Shared Function GetMainFormShowHelpAtStartupNode() As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & cMainFormNodeName & "/" & cShowHelpAtStartupNodeName)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Located under the element named after formType.Name, so two form types with the same short
    ''' name in different namespaces share one entry.
    ''' </summary>
    Private Shared Function GetHelpTypeNode(ByVal formType As Type) As XmlNode
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Return DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & formType.Name & "/" & cHelpTypeNodeName)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' A missing node gives SampleDesc, so such a form shows its description first. The text must
    ''' be an integer; other text makes Integer.Parse throw.
    ''' </summary>
    Private Shared Function GetHelpType(ByVal formType As Type) As HelpType
        Dim node As XmlNode = GetHelpTypeNode(formType)
        If node Is Nothing Then
            Return HelpType.SampleDesc
        Else
            Return CType(Integer.Parse(node.InnerText), HelpType)
        End If
    End Function

    ''' <summary>
    ''' Stored as the enum's integer, matching the parse in GetHelpType. A missing node is left as
    ''' is, so GetHelpType keeps returning SampleDesc for that form.
    ''' </summary>
    Private Shared Sub SetHelpType(ByVal formType As Type, ByVal value As HelpType)
        Dim node As XmlNode = GetHelpTypeNode(formType)
        If Not node Is Nothing Then
            node.InnerText = CInt(value).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Shows the one-time print notice, then previews the grid with the shared print manager.
    ''' Header and footer texts and fonts are set only when the manager is first created, and only
    ''' the right document footer is refreshed each time with the current date and time. Preview
    ''' errors appear in a message box titled with fForm's text.
    ''' </summary>
    Private Shared Sub ShowPrintPreview(ByVal grid As iGrid)
        DemoTools.ShowPrintInfoIfNeeded()
        If DemoTools.fPrintManager Is Nothing Then
            DemoTools.fPrintManager = New iGPrintManager
            DemoTools.fPrintManager.PrintingStyle = iGPrintingStyle.Styles1
            DemoTools.fPrintManager.OutlineColor = SystemColors.ControlDark
            DemoTools.fPrintManager.PrintGroupBox = iGPrintGroupBox.ColorAndFrameWithoutTitle
            ' Groups are printed expanded.
            DemoTools.fPrintManager.ForceExpandGroups = True
            ' Lets a grid opt out of printing its first row, as fPrintManager_FilterRow decides.
            AddHandler DemoTools.fPrintManager.FilterRow, AddressOf fPrintManager_FilterRow
            DemoTools.fPrintManager.DocumentHeader.MiddleSection.Text = "iGrid.NET Print Preview Demo"
            DemoTools.fPrintManager.DocumentHeader.MiddleSection.Font = _
                New Font("Arial", 18)
            DemoTools.fPrintManager.DocumentFooter.LeftSection.Text = "Printed by pelvoRia Company"
            DemoTools.fPrintManager.DocumentFooter.LeftSection.Font = _
                New Font("Times", 12)
            DemoTools.fPrintManager.DocumentFooter.RightSection.Font = _
                New Font("Times", 12)
            DemoTools.fPrintManager.PageHeader.MiddleSection.Text = "- pelvoRia Company -"
            DemoTools.fPrintManager.PageHeader.MiddleSection.Font = _
                New Font("Times", 10)
            DemoTools.fPrintManager.PageFooter.MiddleSection.Text = "- Page %[PageNumber] of %[PageCount] - "
            DemoTools.fPrintManager.PageFooter.MiddleSection.Font = _
                New Font("Times", 10)
        End If
        DemoTools.fPrintManager.DocumentFooter.RightSection.Text = DateTime.Now.ToString()
        Try
            DemoTools.fPrintManager.PrintPreview(grid)
        Catch e As Exception
            MessageBox.Show(e.Message, fForm.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the PrintInfo text once. The flag is set even when the text is empty, and it survives
    ''' beyond this session only after SaveProperties runs.
    ''' </summary>
    Public Shared Sub ShowPrintInfoIfNeeded()
        If Not DemoTools.PrintInfoWasShown Then
            Dim info As String = DemoTools.PrintInfo
            If Not info Is Nothing AndAlso info.Length <> 0 Then
                MessageBox.Show(info, "iGrid.NET Demo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            DemoTools.PrintInfoWasShown = True
        End If
    End Sub

    ''' <summary>
    ''' A grid whose Tag is exactly the string "DONOTPRINTFIRSTROW" prints without row 0; any other
    ''' Tag, including Nothing, prints every row. The type check keeps DirectCast from failing on
    ''' non-string tags.
    ''' </summary>
    Private Shared Sub fPrintManager_FilterRow(ByVal sender As Object, ByVal e As iGFilterRowEventArgs)
        If (e.RowIndex = 0) AndAlso (Not e.Grid.Tag Is Nothing) AndAlso (e.Grid.Tag.GetType() Is GetType(String)) _
        AndAlso (DirectCast(e.Grid.Tag, String) = "DONOTPRINTFIRSTROW") Then
            e.PrintRow = False
        End If
    End Sub

    ''' <summary>
    ''' Plays the expand/collapse WAV asynchronously; other Sound values play nothing. The Boolean
    ''' result of the API call is discarded.
    ''' </summary>
    Public Shared Sub PlaySound(ByVal sound As Sound)
        If (sound = Sound.ExpandCollapse) Then
            PlaySound(cWavFileExpandCollapse, IntPtr.Zero, SND_FILENAME + SND_ASYNC)
        End If
    End Sub

    ''' <summary>
    ''' Schedules the help window rather than showing it at once: a new timer with a 1 ms interval
    ''' fires after the current message handling ends, so the window appears after the demo form is
    ''' shown. Disposing the previous timer cancels a request still waiting, and an open window of
    ''' the same kind is closed. For Tip with showTips False no handler is attached, and unknown
    ''' kinds return before the timer starts.
    ''' </summary>
    Private Shared Sub ShowHelp(ByVal targetForm As Form, ByVal kind As HelpType, ByVal showTips As Boolean)
        If Not fTimer Is Nothing Then
            fTimer.Dispose()
        End If
        fTimer = New Timer()
        ' Set before the tick, because ShowTip and ShowSampleDesc read fForm when the timer fires.
        DemoTools.fForm = targetForm
        Select Case kind
            Case HelpType.SampleDesc
                If Not DemoTools.fFormSampleDesc Is Nothing Then
                    DemoTools.fFormSampleDesc.Close()
                End If
                AddHandler fTimer.Tick, AddressOf ShowSampleDesc
            Case HelpType.Tip
                If showTips Then
                    If Not fFormTip Is Nothing Then
                        fFormTip.Close()
                    End If
                    AddHandler fTimer.Tick, AddressOf ShowTip
                End If
            Case Else
                Return
        End Select
        DemoTools.fTimer.Interval = 1
        DemoTools.fTimer.Start()
    End Sub

    ''' <summary>
    ''' Shows the main form's description only when ShowHelpAtStartup is True in the settings.
    ''' </summary>
    Public Shared Sub ShowMainFormHelp(ByVal form As Form)
        If MainFormShowHelpAtStartup Then
            ShowHelp(form, HelpType.SampleDesc, False)
        End If
    End Sub

    ''' <summary>
    ''' The menu route passes True, so the tip shows even when the user turned tips off.
    ''' </summary>
    Public Shared Sub ShowTips(ByVal form As Form)
        ShowHelp(form, HelpType.Tip, True)
    End Sub

    ''' <summary>
    ''' Tick handler that stops the timer so it runs once, loads the form's cached tips and shows a
    ''' tip window centred on fForm. It returns without showing anything when the form has no tips.
    ''' </summary>
    Private Shared Sub ShowTip(ByVal sender As Object, ByVal e As EventArgs)
        DemoTools.fTimer.Stop()
        DemoTools.fFormTip = New FormTipOfTheDay
        DemoTools.fFormTip.DemoName = fForm.Text
        Dim tipIndex As Integer
        Dim tips() As String = Nothing
        LoadTips(DemoTools.fForm.GetType, tips, tipIndex)
        If tips Is Nothing Then
            Return
        End If
        DemoTools.fFormTip.Icon = AppIcon
        DemoTools.fFormTip.Tips = tips
        DemoTools.fFormTip.TipIndex = tipIndex
        DemoTools.fFormTip.ShowTips = ShouldShowTips
        ' Centres the window over fForm. For example, Left 100, Width 801 and tip Width 400 give
        ' 100 + 200.5, and CInt rounds half to even, so the result is 300.
        DemoTools.fFormTip.Location = _
            New Point( _
                CInt(fForm.Left + (fForm.Width - fFormTip.Width) / 2), _
                CInt(fForm.Top + (fForm.Height - fFormTip.Height) / 2) _
            )
        ' On close, the next tip index and the state of the show-tips checkbox are written back.
        AddHandler DemoTools.fFormTip.Closed, AddressOf fFormTip_Closed
        DemoTools.fFormTip.Show()
        DemoTools.fFormTip.BringToFront()
    End Sub

    ''' <summary>
    ''' Stores the next starting tip, then copies the window's ShowTips choice into the settings
    ''' document.
    ''' </summary>
    Private Shared Sub fFormTip_Closed(ByVal sender As Object, ByVal e As EventArgs)
        SaveTipIndex()
        ShouldShowTips = fFormTip.ShowTips
    End Sub

    ''' <summary>
    ''' Loads and caches the tips only to learn whether any exist.
    ''' </summary>
    Private Shared Function CanLoadTips(ByVal formType As Type) As Boolean
        Dim tipIndex As Integer
        Dim tips() As String = Nothing
        LoadTips(formType, tips, tipIndex)
        Return Not tips Is Nothing
    End Function

    ''' <summary>
    ''' Returns the cached tips and index for the type when present. Otherwise it reads them from
    ''' the settings document and caches the result, including Nothing when the type has no Tip
    ''' elements or the document is missing. The two characters backslash and n in the XML become
    ''' real line breaks, and a TipIndex that is not an integer makes Integer.Parse throw before
    ''' anything is cached.
    ''' </summary>
    Private Shared Sub LoadTips(ByVal formType As Type, ByRef tips() As String, ByRef tipIndex As Integer)
        If fTips.ContainsKey(formType) Then
            tips = CType(fTips(formType), String())
            tipIndex = CInt(fTipIndexes(formType))
            Return
        End If
        tips = Nothing
        tipIndex = 0
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Dim tipIndexNode As XmlNode = DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & formType.Name & "/" & cTipIndexNodeName)
            If Not tipIndexNode Is Nothing Then
                tipIndex = Integer.Parse(tipIndexNode.InnerText)
            End If
            Dim tipNodes As XmlNodeList = DemoTools.fDoc.SelectNodes( _
                "/" & cRootNodeName & "/" & formType.Name & "/" & cTipsNodeName & "/" & cTipNodeName)
            ' With no Tip nodes, tips stays Nothing, which CanLoadTips reads as no tips.
            If tipNodes.Count > 0 Then
                ReDim tips(tipNodes.Count - 1)
                Dim i As Integer
                For i = 0 To tipNodes.Count - 1 Step 1
                    tips(i) = tipNodes(i).InnerText.Replace("\n", Environment.NewLine)
                Next i
            End If
        End If
        DemoTools.fTips.Add(formType, tips)
        DemoTools.fTipIndexes.Add(formType, tipIndex)
    End Sub

    ''' <summary>
    ''' Tick handler. The main form (type named FormMain) gets a control-center caption and a
    ''' startup checkbox tied to ShowHelpAtStartup, while other demos get a checkbox tied to
    ''' ShowSampleDesc. The window is centred over fForm as in ShowTip, unless the form type has no
    ''' description.
    ''' </summary>
    Private Shared Sub ShowSampleDesc(ByVal sender As Object, ByVal e As EventArgs)
        DemoTools.fTimer.Stop()
        DemoTools.fFormSampleDesc = New FormSampleDesc
        If (fForm.GetType().Name = cMainFormName) Then
            DemoTools.fFormSampleDesc.Caption = "Demo Control Center Description"
            DemoTools.fFormSampleDesc.ShowAtStartup = MainFormShowHelpAtStartup
            DemoTools.fFormSampleDesc.ShowAtStartupText = "Show at Startup"
        Else
            DemoTools.fFormSampleDesc.Caption = "Sample Description"
            DemoTools.fFormSampleDesc.ShowAtStartup = ShouldShowSampleDesc
            DemoTools.fFormSampleDesc.ShowAtStartupText = "Show This Screen for Each Sample"
        End If
        DemoTools.fFormSampleDesc.DemoName = fForm.Text
        AddHandler DemoTools.fFormSampleDesc.Closed, AddressOf fFormSampleDesc_Closed
        Dim description As String = Nothing
        LoadSampleDescription(DemoTools.fForm.GetType, description)
        If description Is Nothing Then
            Return
        End If
        DemoTools.fFormSampleDesc.Description = description
        DemoTools.fFormSampleDesc.Icon = AppIcon
        DemoTools.fFormSampleDesc.Location = _
            New Point( _
                CInt(fForm.Left + (fForm.Width - fFormSampleDesc.Width) / 2), _
                CInt(fForm.Top + (fForm.Height - fFormSampleDesc.Height) / 2) _
            )
        DemoTools.fFormSampleDesc.Show()
        DemoTools.fFormSampleDesc.BringToFront()
    End Sub

    ''' <summary>
    ''' The checkbox state goes back to the setting it came from in ShowSampleDesc. For demo forms,
    ''' a one-time hint follows the first closing, recorded through SampleDescHintWasShown.
    ''' </summary>
    Private Shared Sub fFormSampleDesc_Closed(ByVal sender As Object, ByVal e As EventArgs)
        If fForm.GetType().Name = cMainFormName Then
            MainFormShowHelpAtStartup = DemoTools.fFormSampleDesc.ShowAtStartup
        Else
            ShouldShowSampleDesc = DemoTools.fFormSampleDesc.ShowAtStartup
            If Not SampleDescHintWasShown Then
                MessageBox.Show( _
                    "This sample description box is displayed only once per each demo," & _
                    ControlChars.NewLine & _
                    "but you can always open it in the future through the Help menu" & _
                    ControlChars.NewLine & _
                    "you can find in each demo.", "iGrid.NET Demo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SampleDescHintWasShown = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads and caches the description only to learn whether one exists.
    ''' </summary>
    Private Shared Function CanLoadSampleDescription(ByVal formType As Type) As Boolean
        Dim description As String = Nothing
        LoadSampleDescription(formType, description)
        Return Not description Is Nothing
    End Function

    ''' <summary>
    ''' Same cache-then-document pattern as LoadTips, with "\n" sequences replaced by line breaks; a
    ''' missing SampleDesc element caches Nothing.
    ''' </summary>
    Private Shared Sub LoadSampleDescription(ByVal formType As Type, ByRef description As String)
        If fSampleDescs.ContainsKey(formType) Then
            description = DirectCast(fSampleDescs(formType), String)
            Return
        End If
        description = Nothing
        DemoTools.AdjustDoc()
        If Not DemoTools.fDoc Is Nothing Then
            Dim node As XmlNode = DemoTools.fDoc.SelectSingleNode( _
                "/" & cRootNodeName & "/" & formType.Name & "/" & cSampleDescNodeName)
            If Not node Is Nothing Then
                description = node.InnerText.Replace("\n", Environment.NewLine)
            End If
        End If
        DemoTools.fSampleDescs.Add(formType, description)
    End Sub

    ''' <summary>
    ''' Opens the description from the Help menu regardless of the ShowSampleDesc setting.
    ''' </summary>
    Public Shared Sub ShowDescription(ByVal form As Form)
        ShowHelp(form, HelpType.SampleDesc, False)
    End Sub

    ' works only for the iGrid class properties
    Public Shared Function CanShowExternalHelp(ByVal prop As ComponentModel.PropertyDescriptor) As Boolean
        ' Gives True only when ComponentType has a public property of that name and its namespace
        ' is the grid library's namespace.
        If prop Is Nothing Then
            Throw New ArgumentNullException("prop")
        End If
        If (prop.ComponentType.GetProperty(prop.Name) Is Nothing) OrElse _
                (prop.ComponentType.Namespace <> "EvteRio.Windows.iGridLib") Then
            Return False
        End If
        Return True
    End Function

    Public Shared Sub ShowExternalHelp(ByVal prop As ComponentModel.PropertyDescriptor)
        If prop Is Nothing Then
            Throw New ArgumentNullException("prop")
        End If
        LinkManager.GoToLink(GetHelpFileAddress(prop))
    End Sub

    Private Shared Function GetHelpFileAddress(ByVal prop As ComponentModel.PropertyDescriptor) As String
        Return String.Format("ms-help://pelvoRia.iGrid.NET.1.60.1033/iGrid.NET.1.60/html/{0}.html", _
            GetMemberNameInHelp(prop))
    End Function

    ''' <summary>
    ''' For a property P of EvteRio.Windows.iGridLib.iGrid, this gives
    ''' "EvteRioWindowsiGridLibiGridClassP" + "Topic_" + the hash of
    ''' "P:EvteRio.Windows.iGridLib.iGrid.P". Dots and '#' are removed from the name part only.
    ''' </summary>
    Private Shared Function GetMemberNameInHelp(ByVal prop As System.ComponentModel.PropertyDescriptor) As String
        ' The hash is taken over the dotted full name with a "P:" prefix, before dots and '#' are
        ' removed for the readable part.
        Dim hashCode As String = GetHashCode("P:" & prop.ComponentType.FullName & "." & prop.Name)
        Dim name As String = prop.ComponentType.FullName & "Class" & prop.Name
        name = name.Replace(".", "").Replace("#", "")
        Return name & "Topic_" & hashCode
    End Function

    ''' <summary>
    ''' Folds each character into a 32-bit value starting from 5381: multiply by 33 (a shift by 5
    ''' plus the value itself), then XOR with the character code. For "A" (code 65), 5381 * 33 =
    ''' 177573 = &amp;H2B5A5, and XOR &amp;H41 gives &amp;H2B5E4, returned as "0002b5e4". The shift
    ''' drops bits above 32, and ToString("x8") gives eight lowercase hex digits, showing negative
    ''' values in two's complement.
    ''' </summary>
    Private Shared Function GetHashCode(ByVal str As String) As String
        Dim HashCode As Integer = 5381
        Dim chars As Char() = str.ToCharArray()
        Dim length As Integer = chars.Length
        Dim n As Integer
        For n = 0 To length - 1
            HashCode = ((HashCode << 5) + HashCode) Xor Convert.ToInt32(chars(n))
        Next
        Return HashCode.ToString("x8")
    End Function
    ' public properties

    Public Shared ReadOnly Property AppIcon() As Icon
        Get
            ' Loaded once from the embedded resource "iGrid.ico", looked up in DemoTools' assembly
            ' under DemoTools' namespace; a missing resource makes the Icon constructor throw.
            If DemoTools.fIcon Is Nothing Then
                DemoTools.fIcon = New Icon(GetType(DemoTools), "iGrid.ico")
            End If
            Return DemoTools.fIcon
        End Get
    End Property

    ''' <summary>
    ''' Falls back to 433 when the node is missing or its text is not an integer. The setter changes
    ''' only the in-memory document and ignores a missing node.
    ''' </summary>
    Public Shared Property MainFormHeight() As Integer
        Get
            Dim heightNode As XmlNode = GetMainFormHeightNode()
            If Not heightNode Is Nothing Then
                Try
                    Return Integer.Parse(heightNode.InnerText)
                Catch
                End Try
            End If
            Return cDefaultMainFormHeight
        End Get
        Set(ByVal value As Integer)
            Dim heightNode As XmlNode = GetMainFormHeightNode()
            If Not heightNode Is Nothing Then
                heightNode.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' A missing node gives 0, but non-integer text makes Integer.Parse throw, because unlike
    ''' MainFormHeight there is no Try here.
    ''' </summary>
    Public Shared Property MainFormVScrollBarValue() As Integer
        Get
            Dim vScrollBarValueNode As XmlNode = GetMainFormVScrollBarValueNode()
            If Not vScrollBarValueNode Is Nothing Then
                Return Integer.Parse(vScrollBarValueNode.InnerText)
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            Dim vScrollBarValueNode As XmlNode = GetMainFormVScrollBarValueNode()
            If Not vScrollBarValueNode Is Nothing Then
                vScrollBarValueNode.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Boolean properties below share one pattern. A missing node reads as False, and any other
    ''' text must be "True" or "False" in any case or Boolean.Parse throws. The setter writes
    ''' value.ToString() into an existing node only.
    ''' </summary>
    Private Shared Property MainFormShowHelpAtStartup() As Boolean
        Get
            Dim node As XmlNode = GetMainFormShowHelpAtStartupNode()
            Return ( _
                Not node Is Nothing AndAlso _
                Boolean.Parse(node.InnerText) _
            )
        End Get
        Set(ByVal value As Boolean)
            Dim node As XmlNode = GetMainFormShowHelpAtStartupNode()
            If Not node Is Nothing Then
                node.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Read by ShowForm before each help window and by ShowTip for the window's checkbox, and
    ''' written back when a tip window closes.
    ''' </summary>
    Private Shared Property ShouldShowTips() As Boolean
        Get
            Dim node As XmlNode = GetShowTipsNode()
            Return ( _
                Not node Is Nothing AndAlso _
                Boolean.Parse(node.InnerText) _
            )
        End Get
        Set(ByVal value As Boolean)
            Dim node As XmlNode = GetShowTipsNode()
            If Not node Is Nothing Then
                node.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps the "shown only once" hint in fFormSampleDesc_Closed from repeating.
    ''' </summary>
    Private Shared Property SampleDescHintWasShown() As Boolean
        Get
            Dim node As XmlNode = GetSampleDescHintWasShownNode()
            Return ( _
                Not node Is Nothing AndAlso _
                Boolean.Parse(node.InnerText) _
            )
        End Get
        Set(ByVal value As Boolean)
            Dim node As XmlNode = GetSampleDescHintWasShownNode()
            If Not node Is Nothing Then
                node.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Guards ShowPrintInfoIfNeeded so the notice appears once.
    ''' </summary>
    Private Shared Property PrintInfoWasShown() As Boolean
        Get
            Dim node As XmlNode = GetPrintInfoWasShownNode()
            Return ( _
                Not node Is Nothing AndAlso _
                Boolean.Parse(node.InnerText) _
            )
        End Get
        Set(ByVal value As Boolean)
            Dim node As XmlNode = GetPrintInfoWasShownNode()
            If Not node Is Nothing Then
                node.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' When False, ShowForm switches a form from its description to tips on opening.
    ''' </summary>
    Private Shared Property ShouldShowSampleDesc() As Boolean
        Get
            Dim node As XmlNode = GetShowSampleDescNode()
            Return ( _
                Not node Is Nothing AndAlso _
                Boolean.Parse(node.InnerText) _
            )
        End Get
        Set(ByVal value As Boolean)
            Dim node As XmlNode = GetShowSampleDescNode()
            If Not node Is Nothing Then
                node.InnerText = value.ToString()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Notice shown before the first print preview. A missing node gives an empty string, which
    ''' ShowPrintInfoIfNeeded skips.
    ''' </summary>
    Private Shared ReadOnly Property PrintInfo() As String
        Get
            Dim node As XmlNode = GetPrintInfoNode()
            If Not node Is Nothing Then
                Return node.InnerText.Replace("\n", Environment.NewLine)
            End If
            Return String.Empty
        End Get
    End Property

End Class ' DemoTools
