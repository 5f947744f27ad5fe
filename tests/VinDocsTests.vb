' VIN Docs' jobs, run through its main window and registration dialog as the program joins them.
Public Class VinDocsTests
    Implements IDisposable

    Private Const Vin As String = "1HGCM82633A004352"
    Private Reader As frmVinReader

    Public Sub New()
        ClearSettings()
        Reader = Start()
    End Sub

    ''' <summary>
    ''' Setting a My.Forms entry to Nothing disposes that form, so the next test's access builds a
    ''' new one; clearing settings afterwards keeps this test's saved values out of the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        My.Forms.frmReg = Nothing
        My.Forms.frmVinReader = Nothing
        ClearSettings()
    End Sub

    ' Shows the main window as the program starts it, so that Shown restores the saved settings.
    Private Shared Function Start() As frmVinReader
        ' My.Forms hands back a fresh form here whenever the previous one was closed or disposed,
        ' which is how StartRestoresWhatCloseSaved gets a second window.
        Start = My.Forms.frmVinReader
        Start.Show()
        ' Shown is raised after Show returns, so pending messages are processed here to let it
        ' restore the settings before any test reads the form.
        Application.DoEvents()
    End Function

    Private Shared Sub ClearSettings()
        Try
            ' Deletes the program's whole saved-settings section at once.
            DeleteSetting(My.Application.Info.ProductName)
        Catch ex As ArgumentException
            ' Nothing is saved yet.
        End Try
    End Sub

    <Fact>
    Public Sub StartRestoresWhatCloseSaved()
        Reader.reportsCreated = 3
        Reader.SaveRadio.Checked = True
        Reader.DirLabel.Text = "/tmp/reports"
        Reader.VinTextBox.Text = Vin
        Reader.TooltipsHelpItem.PerformClick()
        ' Closing is what saves the values set above; the next Start reads them back.
        Reader.Close()

        Reader = Start()
        Assert.Equal("VIN DOCS is in demo mode. You have created 3 out of the 10 allowed reports in demo mode", Reader.Text)
        Assert.Equal(3, Reader.reportsCreated)
        Assert.True(Reader.SaveRadio.Checked)
        Assert.Equal("/tmp/reports", Reader.DirLabel.Text)
        Assert.Equal(Vin, Reader.VinTextBox.Text)
        ' Tooltips turned off stay off, and so are saved off again at the next close.
        Assert.False(Reader.HelpToolTip.Active)
        ' The saved Tag is "1", the disabled state, as TooltipsItemTurnsTooltipsOffAndOn shows.
        Assert.Equal("1", Reader.TooltipsHelpItem.Tag)
    End Sub

    <Fact>
    Public Sub TooltipsItemTurnsTooltipsOffAndOn()
        ' Each click flips between Tag "1" (Disabled, tooltip inactive) and Tag "2" (Enabled,
        ' tooltip active), starting from enabled.
        Reader.TooltipsHelpItem.PerformClick()
        Assert.Equal("1", Reader.TooltipsHelpItem.Tag)
        Assert.Equal("Tooltips/Help Disabled", Reader.TooltipsHelpItem.Text)
        Assert.False(Reader.HelpToolTip.Active)

        Reader.TooltipsHelpItem.PerformClick()
        Assert.Equal("2", Reader.TooltipsHelpItem.Tag)
        Assert.Equal("Tooltips/Help Enabled", Reader.TooltipsHelpItem.Text)
        Assert.True(Reader.HelpToolTip.Active)
    End Sub

    <Fact>
    Public Sub ReportButtonLooksUpOnlyAValidVinWithItsFolder()
        ' Seventeen characters with an invalid last one, then sixteen characters below: both are
        ' rejected with the same message.
        Reader.VinTextBox.Text = Left(Vin, 16) & "-"
        Reader.WorkButton.PerformClick()
        Assert.Equal("Make sure you entered the correct VIN.", Reader.StatusLabel.Text)
        Reader.VinTextBox.Text = Left(Vin, 16)
        Reader.SafetyButton.PerformClick()
        Assert.Equal("Make sure you entered the correct VIN.", Reader.StatusLabel.Text)

        Reader.VinTextBox.Text = Vin
        ' Save to directory is chosen while the folder label holds no chosen folder, so the lookup
        ' stops with a request for one.
        Reader.SaveRadio.Checked = True
        Reader.Custom1Button.PerformClick()
        Assert.StartsWith("Please enter a directory", Reader.StatusLabel.Text)

        ' A VIN typed in lower case is looked up in upper case.
        Reader.VinTextBox.Text = LCase(Vin)
        Reader.NoSaveRadio.Checked = True
        Reader.Custom2Button.PerformClick()
        Assert.Equal("Navigating to www.motorcar.com....", Reader.StatusLabel.Text)
        Assert.Equal(Vin, Reader.VinTextBox.Text)
        ' Custom2 with no saving goes straight to navigation and leaves Mode at 4.
        Assert.Equal(4, Reader.Mode)
    End Sub

    <Fact>
    Public Sub MakeDocFillsTheTemplateAndSavesItOnlyWithSaveToDirectory()
        ' A random folder under the temp path keeps runs apart; it is deleted once the report has
        ' been read.
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        Reader.DirLabel.Text = Folder
        Dim Values() As String = {"PASSENGER CAR", "2003", "HONDA", Vin, "SEDAN", "ACCORD", "3.0L", "J30A4", "28", "AUTOMATIC", "6", "21"}
        ' The argument order does not follow the report's order: Values(6) "3.0L" becomes Engine
        ' Size, Values(7) "J30A4" Engine, Values(8) "28" Highway MPG and Values(11) "21" City MPG.
        ' With the no-save choice left from startup, no file appears.
        Reader.MakeDoc(Values(0), Values(1), Values(2), Values(3), Values(4), Values(5), Values(6), Values(7), Values(8), Values(9), Values(10), Values(11), "cmdWork")
        Assert.Empty(IO.Directory.GetFiles(Folder))

        Reader.SaveRadio.Checked = True
        ' The button name is matched regardless of case, so "CMDSAFETY" still picks the Safety
        ' Inspection template, saved as the VIN followed by " Safety Inspection.rtf".
        Reader.MakeDoc(Values(0), Values(1), Values(2), Values(3), Values(4), Values(5), Values(6), Values(7), Values(8), Values(9), Values(10), Values(11), "CMDSAFETY")
        Dim Report As String = IO.File.ReadAllText(IO.Path.Combine(Folder, Vin & " Safety Inspection.rtf"))
        IO.Directory.Delete(Folder, True)
        ' Each field must end an RTF paragraph; the VIN also appears with an underscore between
        ' characters, and no bracketed placeholder may remain (checked below).
        For Each Line As String In {"\b Safety Inspection\b0\fs22", "Date: " & Reader.DateTime.ToShortDateString, "VIN: " & Vin, "VIN: 1_H_G_C_M_8_2_6_3_3_A_0_0_4_3_5_2", _
                                    "Vehicle Type: PASSENGER CAR", "Year: 2003", "Make: HONDA", "Model: ACCORD", "Type: SEDAN", "Engine: J30A4", _
                                    "Engine Size: 3.0L", "Cylinders: 6", "Transmission Type: AUTOMATIC", "City MPG: 21", "Highway MPG: 28"}
            Assert.Contains(Line & "\par", Report)
        Next
        Assert.DoesNotContain("[", Report)
        Assert.Equal("Safety Inspection created.", Reader.StatusLabel.Text)
    End Sub

    <Fact>
    Public Sub DemoCountsAReport()
        ' From 9 reports, one more reaches the limit of 10, shown in the title, and the window
        ' stays visible.
        Reader.reportsCreated = 9
        Reader.Demo()
        Assert.Equal(10, Reader.reportsCreated)
        Assert.Equal("VIN DOCS is in demo mode. You have created 10 out of the 10 allowed reports in demo mode", Reader.Text)
        Assert.True(Reader.Visible)
    End Sub

    <Fact>
    Public Sub EnterCodeOpensRegistrationAndReturnHidesIt()
        Reader.EnterCodeItem.PerformClick()
        Dim Registration As frmReg = My.Forms.frmReg
        Assert.True(Registration.Visible)

        ' Cancel only hides the registration dialog, so it is not disposed and the main window is
        ' shown again.
        Registration.CancelButton.PerformClick()
        Assert.False(Registration.Visible)
        Assert.False(Registration.IsDisposed)
        Assert.True(Reader.Visible)
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenIsNotSaved()
        Assert.False(Reader.OpenCOMPort(7))
        Assert.StartsWith("Port could not be opened", Reader.StatusLabel.Text)

        Reader.Com5Item.PerformClick()
        Assert.True(Reader.Com5Item.Checked)
        ' GetSetting returns the default "0" when nothing is stored, so a failed port leaves the
        ' saved port unchanged even though the menu item is checked.
        Assert.Equal("0", GetSetting(Reader.AppName, "COM", "SavePort", "0"))
    End Sub
End Class
