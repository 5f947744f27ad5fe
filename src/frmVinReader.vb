' Builds vehicle reports from a VIN that is typed in or received from a serial scanner, by looking
' it up in the embedded browser and writing the values read from the loaded page into a Word RTF
' template. A report button calls checkDirAndProceed, which resets Count and calls ButtonPressed.
' ButtonPressed either navigates the browser, whose DocumentCompleted event then calls GetData, or
' calls GetData at once when the same VIN is pressed again. GetData reads label/value pairs
' through FindItem, advances the evaluation counter through Demo, and passes the values to MakeDoc
' with the button's name. The save folder, last VIN, COM port, tooltip state and report count are
' read from the registry in Shown and written back in FormClosing.
Imports System.Runtime.InteropServices
Imports System.Security
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions

Public Class frmVinReader
    'This code will be used to make the form embed IE. The VIN website is accessed using IE.
    Public Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" ( _
    ByVal FeatureEntry As Integer, ByVal dwFlags As Long, _
    ByVal fEnable As Long) As Long
    ''' <summary>
    ''' The Shown handler calls CoInternetSetFeatureEnabled with Integer, Integer, Boolean
    ''' arguments, which match this Shared signature exactly; it returns the native result code,
    ''' which is ignored there.
    ''' </summary>
    <DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled", ExactSpelling:=True), SuppressUnmanagedCodeSecurity(), SecurityCritical()> _
    Public Shared Function CoInternetSetFeatureEnabled _
    (ByVal featureEntry As Integer, ByVal dwFlags As Integer, _
     ByVal fEnable As Boolean) _
    As Integer
    End Function
    ''' <summary>
    ''' Set again by each MakeDoc call, so this holds only the Word instance that was started last.
    ''' </summary>
    Private WithEvents oWord As Word.Application
    Private WithEvents oDoc As Word.Document
    ''' <summary>
    ''' Every VIN accepted by ButtonPressed is appended here; only the last two entries are
    ''' compared, to detect a repeat press of the same VIN.
    ''' </summary>
    Public vinArrayList As New ArrayList
    ''' <summary>
    ''' Reset to zero by each PollTimer tick.
    ''' </summary>
    Public CountofInput As Integer = 0
    'DEMO
    Public AppName As Object = My.Application.Info.ProductName
    Public TypeofDoc As String
    ''' <summary>
    ''' The stored text "True" or "False" is converted to Boolean implicitly; Shown reads it again
    ''' before use.
    ''' </summary>
    Public Reg As Boolean = GetSetting(AppName, "Check", "RegisterFile", "False")
    ''' <summary>
    ''' Number of evaluation reports made so far; Demo increments it and FormClosing writes it back,
    ''' so within a session the count lives only in memory.
    ''' </summary>
    Public reportsCreated As Integer = CInt(GetSetting(AppName, "Check", "reportsCreated", "0"))
    ''' <summary>
    ''' One-shot guard for GetData: 0 allows a report, 1 blocks further ones until
    ''' checkDirAndProceed resets it.
    ''' </summary>
    Public Count As Integer = 0
    ''' <summary>
    ''' Selects the template in GetData: 1 Work, 2 Safety, 3 Custom 1, 4 Custom 2; set only by
    ''' ButtonPressed.
    ''' </summary>
    Public Mode As Integer = 0
    Public codestring As Object = String.Empty
    Public DateTime As System.DateTime

    ''' <summary>
    ''' Scrapes the loaded page and starts one report; runs from both DocumentCompleted and
    ''' ButtonPressed, so the guard makes only the first completed call per button press do any
    ''' work.
    ''' </summary>
    Public Sub GetData()
        Try
            If Count = 0 AndAlso Me.Browser.ReadyState = WebBrowserReadyState.Complete Then
                StatusLabel.Text = "Reading data from the web....."

                Dim TypeOfVehicle As String = FindItem("Dt", "Vehicle Type:")
                Dim Year As String = FindItem("Dt", "Year:")
                Dim Make As String = FindItem("Dt", "Make:")
                Dim Vin As String = Me.VinTextBox.Text
                ' Matching is by case-insensitive substring and searches backwards, so "Type:"
                ' also matches labels such as "Vehicle Type:" or "Transmission Type:", and the
                ' value comes from whichever matching label appears last on the page.
                Dim VehicleType As String = FindItem("Dt", "Type:")
                Dim Model As String = FindItem("Dt", "Model:")
                Model = Replace(Model, "MODEL_TEXT_TO_REMOVE", String.Empty)
                Dim EngSize As String = FindItem("Dt", "Engine Size:")
                Dim Engine As String = FindItem("Dt", "Engine:")
                Dim MPGH As String = FindItem("Dt", "Highway MPG:")
                Dim TransmissionType As String = FindItem("Dt", "Transmission Type:")
                Dim Cyl As String = FindItem("Dt", "Cylinders:")
                Dim MPGC As String = FindItem("Dt", "City MPG:")

                ' Vehicle type serves as the success test: FindItem gives Nothing when the page
                ' has no Dt elements and an empty string when no label matches, and both mean no
                ' report.
                If Not (TypeOfVehicle = Nothing Or TypeOfVehicle = String.Empty) Then
                    ' The evaluation count advances before the report is built, once per
                    ' successful lookup.
                    Demo(False)
                    ' Set before MakeDoc so that a later DocumentCompleted for the same page
                    ' cannot start a second report.
                    Count = 1
                    Select Case Mode
                        Case 1
                            MakeDoc(TypeOfVehicle, Year, Make, Vin, VehicleType, Model, EngSize, Engine, MPGH, TransmissionType, Cyl, MPGC, "cmdWork")
                        Case 2
                            MakeDoc(TypeOfVehicle, Year, Make, Vin, VehicleType, Model, EngSize, Engine, MPGH, TransmissionType, Cyl, MPGC, "cmdSafety")
                        Case 3
                            MakeDoc(TypeOfVehicle, Year, Make, Vin, VehicleType, Model, EngSize, Engine, MPGH, TransmissionType, Cyl, MPGC, "cmdCustom1")
                        Case 4
                            ' MakeDoc lowercases the button name, so this name's casing does not
                            ' matter.
                            MakeDoc(TypeOfVehicle, Year, Make, Vin, VehicleType, Model, EngSize, Engine, MPGH, TransmissionType, Cyl, MPGC, "cmdcustom2")
                    End Select

                Else
                    StatusLabel.Text = "No data retrieved"
                End If
            End If
        Catch ex As Exception
            ' Any failure, including one raised inside MakeDoc while driving Word, ends up in this
            ' message box with its full stack text.
            MsgBox(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' The result is never assigned; callers use this only for its effects on Mode, the VIN list,
    ''' the browser and the status label.
    ''' </summary>
    Public Function ButtonPressed(ByVal ModeNum As Integer) As Integer

        ' The regex allows an empty string, so the length test is what enforces exactly 17
        ' characters; the text is uppercased before the check, so lowercase input also passes.
        If isValid(UCase(Me.VinTextBox.Text)) = True And Len(Me.VinTextBox.Text) = 17 Then
            Me.Mode = ModeNum
            Me.VinTextBox.Text = Me.VinTextBox.Text.ToUpper()

            vinArrayList.Add(Me.VinTextBox.Text)
            ' The page is reused only when this is not the first press, the last lookup did not
            ' fail or is not still loading, and the VIN equals the previous one. For example, Work
            ' then Safety with the same VIN after "Work Order created." calls GetData at once with
            ' Mode 2 and no reload.
            If Not (vinArrayList.Count = 1 Or StatusLabel.Text = "No data retrieved" Or StatusLabel.Text = "Navigating to www.motorcar.com....") AndAlso vinArrayList.Item(vinArrayList.Count - 1) = vinArrayList.Item(vinArrayList.Count - 2) Then
                GetData()
            Else
                ' The VIN is appended straight onto the lookup address; the report is then
                ' produced later, when DocumentCompleted calls GetData.
                Browser.Navigate("http://www.motorcar.com/Expert/Consumer/Forms/CarFinder.html" & Me.VinTextBox.Text)
                StatusLabel.Text = "Navigating to www.motorcar.com...."

            End If
        Else
            StatusLabel.Text = "Make sure you entered the correct VIN."
        End If
    End Function
    ''' <summary>
    ''' Entry point for the four report buttons; nothing is returned, and it stops early only when
    ''' saving is chosen but no folder has been picked.
    ''' </summary>
    Public Function checkDirAndProceed(ByVal ModeNum As Integer) As Boolean

        If Me.DirLabel.Text = String.Empty And Me.SaveRadio.Checked = True Then
            StatusLabel.Text = "Please enter a directory in the folder button or click on the don't save button below"
            Exit Function
        Else
            ' Re-arms GetData's one-shot guard for this press.
            Count = 0
            ButtonPressed(ModeNum)
        End If

    End Function
    ''' <summary>
    ''' Accepts any run of digits and uppercase letters, including the empty string; the length rule
    ''' lives in ButtonPressed.
    ''' </summary>
    Public Function isValid(ByVal str As String) As Boolean
        Return Regex.IsMatch(str, "^[0-9A-Z]*$")
    End Function

    ''' <summary>
    ''' Applies the evaluation limit through side effects only: FormStart True, from Shown, displays
    ''' the count without changing it, and False, from GetData, counts one report. A registered copy
    ''' takes none of the branches.
    ''' </summary>
    Public Function Demo(Optional ByVal FormStart As Boolean = False) As Object
        'DEMO
        If Reg = False And reportsCreated = 10 Then
            MsgBox("This is an unregistered evaluation copy. To continue, you must either register it," & vbNewLine & _
                   "purchase it or go back to the demo version. Click OK to continue in demo mode with version 1.1.0.2.")
            ' Hides this form and shows the registration form instead.
            Me.Visible = False
            frmReg.Visible = True


        ElseIf Reg = False And reportsCreated < 10 And FormStart = False Then
            'This is a demo version of the software. You may run it in demo mode 10 times.
            '       To register this program, go to the VIN DOCS startup form and click on Register Trial Software

            reportsCreated += 1
            Me.Text = "VIN DOCS is in demo mode. You have created " & reportsCreated & " out of the 10 allowed reports in demo mode"

        ElseIf Reg = False And reportsCreated < 10 And FormStart = True Then
            Me.Text = "VIN DOCS is in demo mode. You have created " & reportsCreated & " out of the 10 allowed reports in demo mode"
        End If

    End Function
    Public Sub enterRegMode()


        ' Shows only the major and minor parts of the assembly version, such as "VIN DOCS Version
        ' 2.3".
        Me.Text = "VIN DOCS Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        BuyItem.Visible = False

    End Sub
    ''' <summary>
    ''' Exposes the raw COM DOM so FindItem can call getElementsByTagName on it late-bound.
    ''' </summary>
    Public ReadOnly Property Document() As Object
        Get
            Return Browser.Document.DomDocument
        End Get
    End Property
    ''' <summary>
    ''' Finds the first element with the tag whose text contains the label, ignoring case, and
    ''' returns the inner HTML of its next sibling: markup, not plain text. The default direction is
    ''' from the last element back, so the last match on the page wins; Forward True makes the first
    ''' match win.
    ''' </summary>
    Public Function FindItem(ByVal TagName As String, ByVal TextToSearchFor As String, Optional ByVal Forward As Boolean = False) As Object

        Try
            ' Untyped locals leave the DOM calls late-bound, so the COM object's members are
            ' resolved at run time.
            Dim ElementsToSearch
            Dim I, J
            ElementsToSearch = Document.getElementsByTagName(TagName)

            If Not Forward Then
                For I = ElementsToSearch.length - 1 To 0 Step -1
                    If InStr(LCase(ElementsToSearch(I).innerText), LCase(TextToSearchFor)) Then
                        FindItem = ElementsToSearch(I).nextSibling.innerhtml.ToString
                        Exit For
                    Else
                        ' Each non-matching element resets the result, so a search with no match
                        ' ends as an empty string; with zero elements the loop never runs and the
                        ' result stays Nothing.
                        FindItem = String.Empty
                    End If
                Next
            ElseIf Forward Then
                For J = 0 To ElementsToSearch.length - 1
                    If InStr(LCase(ElementsToSearch(J).innerText), LCase(TextToSearchFor)) Then
                        FindItem = ElementsToSearch(J).nextSibling.innerhtml.ToString
                        Exit For
                    Else
                        FindItem = String.Empty
                    End If
                Next
            End If
        Catch ex As Exception
            ' A missing document, a null sibling or any other DOM error yields an empty string,
            ' which GetData treats as "no data".
            FindItem = String.Empty

            Return FindItem
        End Try
    End Function

    Private Sub WorkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkButton.Click
        checkDirAndProceed(1)
    End Sub

    Private Sub SafetyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SafetyButton.Click
        checkDirAndProceed(2)
    End Sub

    Private Sub ComPort_DataReceived() Handles ComPort.DataReceived

        ' ReadLine blocks until the port's NewLine arrives. A leading "P" is removed before
        ' trimming. DataReceived runs on a worker thread, so the box is filled on the form's thread.
        codestring = ComPort.ReadLine
        ' A leading uppercase "P" is stripped first, then surrounding spaces; for example "PABC123
        ' " becomes "ABC123". Only the text box is filled, and a report still needs a button
        ' press.
        Dim ScannedVin As String = Trim(Regex.Replace(codestring, "^P", String.Empty))
        BeginInvoke(New MethodInvoker(Sub() VinTextBox.Text = ScannedVin))
        ' The rest of the input buffer is dropped after each line, so bytes that arrived after the
        ' newline are discarded rather than read as another scan.
        codestring = String.Empty
        ComPort.DiscardInBuffer()

    End Sub

    Private Sub frmVinReader_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub


    Public Sub frmVinReader_Shown() Handles Me.Shown
        Try

            ' The fixed feature arguments are applied once for this process when the form first
            ' appears; a failure here falls into the empty Catch below.
            CoInternetSetFeatureEnabled(21, 2, True)

            ' Registration state and count are read again here, overwriting the values loaded by
            ' the field initializers.
            Reg = GetSetting(AppName, "Check", "RegisterFile", "False")
            reportsCreated = CInt(GetSetting(AppName, "Check", "reportsCreated", "0"))

            If Reg = True Then
                'DEMO
                enterRegMode()
            Else
                'DEMO
                Demo(True)
            End If
            ' The tag is "1" when tooltips were switched off last session; the default "2" leaves
            ' the designer's text and tooltip state unchanged.
            Dim TooltipsTag As String = GetSetting(AppName, "MakePURCHASECODEToolStripMenuItemTag", "MakePURCHASECODEToolStripMenuItemTag", "2")
            If TooltipsTag = "1" Then
                TooltipsHelpItem.Text = "Disable Regsitry Purchase Code Tooltips"
                Me.HelpToolTip.Active = False
                TooltipsHelpItem.Tag = "1"
            End If

            ' FormClosing stores SaveRadio.Checked.ToString under this key, so only "True" or
            ' "False" are expected; any other value leaves both radios as designed.
            Dim DirectorySave As String = GetSetting(AppName, "DirectorySave", "RegisterFile", "False")

            If DirectorySave = "True" Then
                Me.SaveRadio.Checked = True
            ElseIf DirectorySave = "False" Then
                Me.NoSaveRadio.Checked = True
            End If

            Me.VinTextBox.Text = GetSetting(AppName, "DirectorySave", "lastvin", "")
            Me.DirLabel.Text = GetSetting(AppName, "DirectorySave", "Directory", String.Empty)

            ' Zero means no port was saved. OpenCOMPort stores the port again when it opens, and a
            ' port that fails to open still ticks its menu item below.
            Dim SavedPort As Integer = CInt(GetSetting(AppName, "COM", "SavePort", "0"))
            If Not SavedPort = 0 Then
                OpenCOMPort(SavedPort)

                Select Case SavedPort
                    Case 1
                        Com1Item.Checked = True
                    Case 2
                        Com2Item.Checked = True
                    Case 3
                        Com3Item.Checked = True
                    Case 4
                        Com4Item.Checked = True
                    Case 5
                        Com5Item.Checked = True
                    ' Ports above 5 are shown through the custom-port item, with the number in its
                    ' text.
                    Case Else
                        EnterCustomPortItem.Text = "Enter Custom Port to OPEN. Current custom port is " & SavedPort & "."
                        EnterCustomPortItem.Checked = True
                End Select

            End If
        Catch
        End Try
    End Sub
    Private Sub frmVinReader_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Lets each remaining SaveSetting run even if an earlier one fails.
        On Error Resume Next
        ' Written as "1" or "2", matching the tag values Shown and TooltipsHelpItem_Click expect.
        SaveSetting(AppName, "MakePURCHASECODEToolStripMenuItemTag", "MakePURCHASECODEToolStripMenuItemTag", TooltipsHelpItem.Tag)
        'DEMO
        SaveSetting(AppName, "Check", "reportsCreated", reportsCreated.ToString)

        SaveSetting(AppName, "DirectorySave", "RegisterFile", Me.SaveRadio.Checked.ToString)
        SaveSetting(AppName, "DirectorySave", "Directory", Me.DirLabel.Text)
        SaveSetting(AppName, "DirectorySave", "lastvin", Me.VinTextBox.Text)


    End Sub

    Private Sub frmVinReader_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed

    End Sub

    Private Sub frmVinReader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Browser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Browser.DocumentCompleted
        ' Completes the navigation path started in ButtonPressed; GetData's Count and ReadyState
        ' checks stop extra completion events from making duplicate reports.
        GetData()
    End Sub

    Private Sub Browser_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs)

    End Sub
    ' Open a COM port.
    Public Function OpenCOMPort(ByVal Port As Integer) As Boolean
        Try
            ' Closed first because SerialPort rejects a PortName change while open; closing an
            ' already closed port is harmless.
            ComPort.Close()
            ComPort.PortName = "COM" & Port.ToString

            ' A threshold of one raises DataReceived on the first byte, and the handler's ReadLine
            ' then waits for the rest of the line.
            ComPort.ReceivedBytesThreshold = 1
            ComPort.RtsEnable = False


            ComPort.Open()
            StatusLabel.Text = "Port COM" & Port & " Opened."
            ' The port is remembered only after Open succeeds, so a failed port is not restored on
            ' the next start.
            SaveSetting(AppName, "COM", "SavePort", Port.ToString)
            Return True
        Catch ex As Exception
            StatusLabel.Text = "Port could not be opened" & ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Puts an underscore between each pair of characters, none at either end. For "ABC": Insert(1)
    ''' gives "A_BC", then i=2 inserts at 3, giving "A_B_C". A 17-character VIN gets 16 underscores
    ''' and becomes 33 characters long.
    ''' </summary>
    Public Function VinWithLines(ByVal Vin As String) As String
        VinWithLines = Vin
        VinWithLines = VinWithLines.Insert(1, "_")
        For i As Integer = 2 To Len(Vin) - 1
            VinWithLines = VinWithLines.Insert(2 * i - 1, "_")
        Next
    End Function

    ' Fills the button's template in Word, one placeholder a value, and saves it when SaveRadio is checked.
    Public Sub MakeDoc(ByVal TypeOfVehicle As String, ByVal Year As String, ByVal Make As String, ByVal Vin As String, ByVal VehicleType As String, ByVal Model As String, ByVal EngSize As String, ByVal Engine As String, ByVal MPGH As String, ByVal TransmissionType As String, ByVal Cyl As String, ByVal MPGC As String, ByVal ButtonName As String)
        ' An unmatched name leaves TypeofDoc as it was on the previous call, so the previous
        ' template would be reused.
        Select Case LCase(ButtonName)
            Case "cmdwork"
                TypeofDoc = "Work Order"
            Case "cmdsafety"
                TypeofDoc = "Safety Inspection"
            Case "cmdcustom1"
                TypeofDoc = "Custom Report 1"
            Case "cmdcustom2"
                TypeofDoc = "Custom Report 2"
        End Select
        DateTime = Now
        ' Fourteen placeholder/value rows; the brackets keep "[Engine]" from matching inside
        ' "[EngineSize]" and "[VIN]" from matching inside "[VinWithLines]". The date is formatted
        ' in the current culture's short date form.
        Dim Fields(,) As String = {{"[TypeOfVehicle]", TypeOfVehicle}, {"[Year]", Year}, {"[Make]", Make}, {"[VIN]", Vin}, _
            {"[VehicleType]", VehicleType}, {"[Model]", Model}, {"[EngineSize]", EngSize}, {"[Engine]", Engine}, _
            {"[HighwayMPG]", MPGH}, {"[TransmissionType]", TransmissionType}, {"[Cylinders]", Cyl}, {"[CityMPG]", MPGC}, _
            {"[VinWithLines]", VinWithLines(Vin)}, {"[Date]", DateTime.ToShortDateString}}

        ' A new Word process is started for every report; the template opened is the RTF in the
        ' program folder named after TypeofDoc, for example "Work Order.rtf".
        oWord = New Word.Application
        oDoc = oWord.Documents.Open(Application.StartupPath & "\" & TypeofDoc & ".rtf")
        For i As Integer = 0 To Fields.GetUpperBound(0)
            ' Replace-all works on the main text story only, so placeholders in headers or footers
            ' are left as they are.
            oDoc.Content.Find.Execute(FindText:=Fields(i, 0), ReplaceWith:=Fields(i, 1), Replace:=Word.WdReplace.wdReplaceAll)
        Next
        If SaveRadio.Checked = True Then
            ' The saved file is named from the VIN and report type, such as "<VIN> Safety
            ' Inspection.rtf" in the chosen folder.
            oDoc.SaveAs(DirLabel.Text & "\" & Vin & " " & TypeofDoc & ".rtf")
        End If
        ' Word is shown whether or not the file was saved, leaving the filled document open for
        ' the user.
        oWord.Visible = True
        StatusLabel.Text = TypeofDoc & " created."
    End Sub


    Private Sub MakePURCHASECODEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SoundFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub StatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabel.Click

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Closing a port that is not open does not throw, so this normally reports success.
            ComPort.Close()
            StatusLabel.Text = "Port closed"
        Catch ex As Exception
            StatusLabel.Text = "Port could not be closed" & ex.ToString
        End Try
    End Sub

    ''' <summary>
    ''' The COM menu items act as a radio group by hand: each handler ticks itself, clears the other
    ''' four and opens its port.
    ''' </summary>
    Private Sub Com2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com2Item.Click
        Com1Item.Checked = False
        Com2Item.Checked = True
        Com3Item.Checked = False
        Com4Item.Checked = False
        Com5Item.Checked = False
        OpenCOMPort(2)
    End Sub

    Private Sub Com3Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com3Item.Click
        Com1Item.Checked = False
        Com2Item.Checked = False
        Com3Item.Checked = True
        Com4Item.Checked = False
        Com5Item.Checked = False
        OpenCOMPort(3)

    End Sub

    Private Sub Com4Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com4Item.Click
        Com1Item.Checked = False
        Com2Item.Checked = False
        Com3Item.Checked = False
        Com4Item.Checked = True
        Com5Item.Checked = False
        OpenCOMPort(4)

    End Sub

    Private Sub Com1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com1Item.Click
        Com1Item.Checked = True
        Com2Item.Checked = False
        Com3Item.Checked = False
        Com4Item.Checked = False
        Com5Item.Checked = False
        OpenCOMPort(1)

    End Sub

    Private Sub PollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PollTimer.Tick
        ' One-shot timer: the first tick clears the input counter and then stops the timer.
        CountofInput = 0
        PollTimer.Enabled = False
    End Sub

    Private Sub Com5Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com5Item.Click
        Com1Item.Checked = False
        Com2Item.Checked = False
        Com3Item.Checked = False
        Com4Item.Checked = False
        Com5Item.Checked = True
        OpenCOMPort(5)
    End Sub

    Private Sub BuyOrActivateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GetCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EnterCodeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BuyItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyItem.Click

    End Sub

    Private Sub FolderDialog_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChooseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseButton.Click
        FolderDialog.ShowNewFolderButton = True
        ' The dialog result is not checked, so cancelling copies whatever SelectedPath already
        ' holds, at first an empty string.
        FolderDialog.ShowDialog()
        Me.DirLabel.Text = FolderDialog.SelectedPath

    End Sub

    Private Sub SuggestItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuggestItem.Click
        System.Diagnostics.Process.Start("mailto:suggestions@mail.example")
    End Sub

    Private Sub Custom1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom1Button.Click
        checkDirAndProceed(3)
    End Sub

    Private Sub Custom2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom2Button.Click
        checkDirAndProceed(4)
    End Sub

    Private Sub EditWorkOrderItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditWorkOrderItem.Click
        ' Opens the template MakeDoc fills for this report type in the program associated with
        ' .rtf files, so edits change future reports.
        System.Diagnostics.Process.Start(Application.StartupPath & "\Work Order.rtf")
    End Sub

    Private Sub EditSafetyItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSafetyItem.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\Safety Inspection.rtf")
    End Sub

    Private Sub EditCustom1Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCustom1Item.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\Custom Report 1.rtf")
    End Sub

    Private Sub EditCustom2Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCustom2Item.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\Custom Report 2.rtf")
    End Sub

    Private Sub TooltipsHelpItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TooltipsHelpItem.Click


        ' Tag "2" means tooltips are on and "1" means off; the menu text swaps "En"/"Dis" to
        ' match. A Tag other than those two makes a click do nothing.
        If TooltipsHelpItem.Tag = "2" Then
            TooltipsHelpItem.Tag = "1"
            TooltipsHelpItem.Text = Replace(TooltipsHelpItem.Text, "En", "Dis")
            HelpToolTip.Active = False
        ElseIf TooltipsHelpItem.Tag = "1" Then
            TooltipsHelpItem.Tag = "2"
            TooltipsHelpItem.Text = Replace(TooltipsHelpItem.Text, "Dis", "En")
            HelpToolTip.Active = True
        End If

    End Sub

    Private Sub EnterCustomPortItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterCustomPortItem.Click
        Try
            Dim CustomPort As String = InputBox("Enter a port from 1-255 to OPEN. If port is greater than 4, you must use the option to enter a custom port.")
            ' Cancelling InputBox returns an empty string, which is ignored. IsNumeric also
            ' accepts values such as "3.5", which CInt rounds to 4 before opening.
            If IsNumeric(CustomPort) And Not CustomPort = String.Empty Then

                Com1Item.Checked = False
                Com2Item.Checked = False
                Com3Item.Checked = False
                Com4Item.Checked = False
                Com5Item.Checked = False
                EnterCustomPortItem.Checked = True
                OpenCOMPort(CInt(CustomPort))
                ' The text and tick are updated even when OpenCOMPort fails, since its result is
                ' not checked.
                EnterCustomPortItem.Text = "Enter Custom Port to OPEN. Current custom port is " & CustomPort & "."
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GetCodeItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetCodeItem.Click
        System.Diagnostics.Process.Start("https://www.vindocs.example/getcode")
    End Sub

    Private Sub GoToTemplatesItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToTemplatesItem.Click
        ' The second argument is passed as the argument string to the shell for the shared
        ' templates location, not as a working folder.
        System.Diagnostics.Process.Start("https://www.dropbox.com/sh/TEMPLATES_SHARE_ID", Application.StartupPath & "\Templates")
    End Sub

    Private Sub frmVinReader_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub ShowRegCodeForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterCodeItem.Click
        ' Shows the registration form alongside this one, without hiding this form.
        frmReg.Visible = True
    End Sub

End Class
