Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports ETA_Calculator
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

' Drives Form1's default instance as the program's start makes it, under Mono on a display, with
' TZDIR on the zone folder that stubs/TimeZones writes.
Public Class FormTests

    ''' <summary>
    ''' Voyage name that the constructor writes into the voyage file and that the list, table and
    ''' caption assertions expect back.
    ''' </summary>
    Private Const AdenMumbai As String = "Aden - Mumbai"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a voyage file holding
    ''' exactly the one Aden - Mumbai row.
    ''' </summary>
    Public Sub New()
        ' The voyage file goes to a folder of the tests' own, not beside the test host.
        Helper.VoyFile = Path.Combine(Path.GetTempPath(), "ETA_Calculator.Tests", "VoyDataSet.xml")
        ' The folder must exist before the save, because saving an XML document to a path in a
        ' missing directory throws.
        Directory.CreateDirectory(Path.GetDirectoryName(Helper.VoyFile))
        ' Element names become the table's columns, and the two zone values use the same text as
        ' the items in the zone lists.
        Dim voyages = <VoyData>
                          <VoyageTable>
                              <Voyage>Aden - Mumbai</Voyage>
                              <Distance>1650</Distance>
                              <Speed>14</Speed>
                              <DEP.TZ>+03:00</DEP.TZ>
                              <ARR.TZ>+05:30</ARR.TZ>
                          </VoyageTable>
                      </VoyData>
        voyages.Save(Helper.VoyFile)
    End Sub

    ' Starts the program as My.MyApplication.Run does: the Startup event, then the main form, shown.
    Private Shared Function Start() As Form1
        ' Clearing the default instance makes My.Forms build a new Form1 on the next access, so
        ' each Start goes through a fresh load; the tests that call Start twice depend on this.
        ETA_Calculator.My.MyProject.Forms.Form1 = Nothing
        Dim app = ETA_Calculator.My.MyProject.Application
        ' OnStartup raises the Startup event, whose handler sets the dot decimal separator before
        ' any form exists; the empty collection stands for no command-line arguments.
        Raise(app, "OnStartup", New StartupEventArgs(New ReadOnlyCollection(Of String)({})))
        ' OnCreateMainForm assigns MainForm from My.Forms.Form1, which is why the first test can
        ' assert that Start returns the default instance.
        Raise(app, "OnCreateMainForm")
        ' MainForm is a protected member of the application base class, so it is read through
        ' reflection with the NonPublic flag.
        Dim form As Form1 = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        ' Show raises Load, where the zone lists are filled, saved inputs restored and the voyage
        ' file read, as the first test checks.
        form.Show()
        Return form
    End Function

    ' Calls a protected On... method, as the user's action or the start would.
    Private Shared Sub Raise(target As Object, method As String, ParamArray args As Object())
        ' NonPublic and Instance flags on the runtime type find protected On... methods; an
        ' exception thrown inside comes back wrapped in TargetInvocationException.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ' Runs an action that shows a message box, closes the box and returns its caption and text
    ' (msgbox_text is where Mono's message box keeps its text).
    Private Shared Function MessageOf(action As Action) As String
        ' Stays Nothing if no box opened while the action ran; if several open, the last one seen
        ' wins.
        Dim message As String = Nothing
        ' A Forms timer ticks on the UI thread even inside the modal box's message loop, so it can
        ' close the box that would otherwise block the action forever.
        Using timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' Every open form other than Form1 counts as a message box; ToArray takes a
                    ' snapshot because closing a form removes it from OpenForms during the loop.
                    For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) Not TypeOf f Is Form1).ToArray()
                        ' Caption and body are joined with a bare line feed, which the About
                        ' test's expected prefix mirrors.
                        message = box.Text & vbLf & box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        box.Close()
                    Next
                End Sub
            ' Started before the action, since the action does not return until the box is closed.
            timer.Start()
            action()
        End Using
        Return message
    End Function

    ''' <summary>
    ''' Turns list items, cells or row values into strings so that Assert.Equal compares text rather
    ''' than boxed objects.
    ''' </summary>
    Private Shared Function Texts(items As IEnumerable) As String()
        Return items.Cast(Of Object).Select(Function(item) CStr(item)).ToArray()
    End Function

    <Fact>
    Public Sub Start_FillsZoneLists_RestoresInputs_AndReadsVoyageFile()
        ' Written under the same application and section names that the form reads, so a fresh
        ' form must bring these values back at load.
        SaveSetting("ETA_Calculator", "Settings", "cbArrival_TZ2", "+05:30")
        SaveSetting("ETA_Calculator", "Settings", "txtDISTANCE2", "321")

        Dim form = Start()

        Assert.Same(ETA_Calculator.My.MyProject.Forms.Form1, form)
        ' Each of the four zone lists must hold the same items as the first, in the same order.
        For Each list In {form.cbArrival_TZ1, form.cbArrival_TZ2, form.cbSpeed_TZ1, form.cbSpeed_TZ2}
            Assert.Equal(Texts(list.Items), Texts(form.cbArrival_TZ1.Items))
        Next
        ' Zero is written 00:00 without a sign, and +05:45 shows that quarter-hour offsets are
        ' included.
        Assert.Contains("00:00", Texts(form.cbArrival_TZ1.Items))
        Assert.Contains("+05:45", Texts(form.cbArrival_TZ1.Items))
        Assert.Equal("+05:30", form.cbArrival_TZ2.SelectedItem)
        Assert.Equal("321", form.txtDISTANCE2.Text)
        Assert.Equal({AdenMumbai}, Texts(form.cbVoyage1.Items))
        Assert.Equal({AdenMumbai}, Texts(form.cbVoyage2.Items))
        ' Cell values follow the element order of the file the constructor wrote.
        Assert.Equal({AdenMumbai, "1650", "14", "+03:00", "+05:30"}, Texts(form.DGV1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
    End Sub

    <Fact>
    Public Sub Start_WithNoVoyageFile_SaysSo_AndMakesThePlaceholderTable()
        ' Removes the constructor's file so that the load takes the no-file path.
        File.Delete(Helper.VoyFile)
        Dim form As Form1 = Nothing

        ' Start runs inside MessageOf because this load shows a modal box; the lambda captures the
        ' form for the later checks.
        Dim message = MessageOf(Sub() form = Start())

        Assert.Contains("No voyages added.", message)
        Assert.Equal({"Voyage", "Distance", "Speed", "DEP.TZ", "ARR.TZ"}, form.DGV1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        ' The placeholder row has empty text columns and 00:00 in both zone columns.
        Assert.Equal({"", "", "", "00:00", "00:00"}, Texts(form.DGV1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        Assert.Empty(form.cbVoyage1.Items)
    End Sub

    <Fact>
    Public Sub ArrivalTime_GivesTheEtaInTheArrivalZone_AndTheTimeToGo()
        Dim form = Start()
        form.pDate1.Value = New Date(2026, 1, 10)
        form.pTime1.Value = New Date(2026, 1, 10, 8, 0, 0)
        form.cbArrival_TZ1.SelectedItem = "+03:00"
        form.cbArrival_TZ2.SelectedItem = "+05:30"
        form.txtDISTANCE1.Text = "250"
        form.txtSPEED1.Text = "12"

        ' 08:00 at +03:00 is 05:00 UTC; 250 NM at 12 kn take 20 h 50 min, to 01:50 UTC, 07:20 at +05:30.
        Assert.Equal("11-01-2026" & vbNewLine & "07:20", form.CalculatedETA.Text)
        ' TTG is 250 / 12 = 20.833 h shown to two decimals, followed by the days, hours and
        ' minutes text.
        Assert.Equal("[TTG: 20.83 hrs]" & vbNewLine & "0 Days 20 Hours 49 Minutes", form.SteamTime1.Text)

        ' Changing the text alone recalculates, and a zero speed gives the placeholder instead of
        ' an ETA.
        form.txtSPEED1.Text = "0"
        Assert.Equal("- - -", form.CalculatedETA.Text)
        ' Called directly with an empty zone argument, getETA returns the same placeholder.
        Assert.Equal("- - -", Helper.getETA(250, 12, New Date(2026, 1, 10), New Date(2026, 1, 10, 8, 0, 0), "", "0"))
    End Sub

    <Fact>
    Public Sub RequiredSpeed_GivesTheKnotsAndSteamingTime_OrSaysWhatToCheck()
        Dim form = Start()
        form.TabControl1.SelectedTab = form.TabPage2
        form.pDate2.Value = New Date(2026, 1, 10)
        form.pTime2.Value = New Date(2026, 1, 10, 8, 0, 0)
        form.cbSpeed_TZ1.SelectedItem = "+03:00"
        form.pDate3.Value = New Date(2026, 1, 11)
        form.pTime3.Value = New Date(2026, 1, 11, 1, 0, 0)
        ' An arrival zone of 00:00 is UTC, so 01:00 on the 11th stays 01:00 UTC.
        form.cbSpeed_TZ2.SelectedItem = "00:00"
        form.txtDISTANCE2.Text = "240"

        ' From 05:00 UTC to 01:00 UTC the next day is 20 h.
        Assert.Equal("12.00 knots", form.CalculatedSPEED.Text)
        ' 240 NM over 20 h gives 12 knots; a whole number of hours appears without decimals in the
        ' TTG part.
        Assert.Equal("[TTG: 20 hrs]" & vbNewLine & "0 Days 20 Hours 0 Minutes", form.SteamTime2.Text)
        ' A zone still empty gives the placeholders, as on the ETA tab.
        Assert.Equal("- - -", Helper.getSPEED(240, form.pDate2.Value, form.pTime2.Value, form.pDate3.Value, form.pTime3.Value, "", "0"))
        ' Unlike getSPEED, the steaming-time text is empty rather than a placeholder when a zone
        ' is empty.
        Assert.Equal("", Helper.getSTEAMTIME_BTW_DATES(form.pDate2.Value, form.pTime2.Value, form.pDate3.Value, form.pTime3.Value, "3", ""))

        form.txtDISTANCE2.Text = "0"
        ' Zero distance is reported by name instead of as 0 knots.
        Assert.Equal("- Check the Distance -", form.CalculatedSPEED.Text)

        form.txtDISTANCE2.Text = "240"
        ' Moving the arrival to the 10th puts 01:00 UTC before the 05:00 UTC departure, a negative
        ' interval that gives the message below and a blank steaming time.
        form.pDate3.Value = New Date(2026, 1, 10)
        Assert.Equal("- Check Time and TZ -", form.CalculatedSPEED.Text)
        Assert.Equal("", form.SteamTime2.Text)
    End Sub

    <Fact>
    Public Sub ZoneChoice_NamesTheZoneBesideEachList_AndInTheLabelsTooltip()
        Dim form = Start()
        ' Mono shows a tooltip in its window tooltip_window.
        Dim tipWindow As Control = GetType(ToolTip).GetField("tooltip_window", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form.ToolTip1)

        For Each pair In {({form.cbArrival_TZ1, form.LArrival_TZ1}), ({form.cbArrival_TZ2, form.LArrival_TZ2}), ({form.cbSpeed_TZ1, form.LSpeed_TZ1}), ({form.cbSpeed_TZ2, form.LSpeed_TZ2})}
            ' The label's name comes from the TZDIR zone files, whose abbreviation for each zone
            ' is its display name.
            pair(0).SelectedItem = "+05:30"
            Assert.StartsWith("India Standard Time", pair(1).Text)

            ' Entering the label must show the tooltip with the label's own text, and leaving must
            ' hide it.
            Raise(pair(1), "OnMouseEnter", EventArgs.Empty)
            Assert.True(tipWindow.Visible)
            Assert.Equal(pair(1).Text, tipWindow.Text)
            Raise(pair(1), "OnMouseLeave", EventArgs.Empty)
            Assert.False(tipWindow.Visible)
        Next
    End Sub

    <Fact>
    Public Sub RememberedInputs_AreSavedOnChange_AndRestoredAtTheNextLoad()
        ' Each value is stored as it changes; no button is pressed before the restart.
        Dim form = Start()
        form.cbArrival_TZ1.SelectedItem = "-03:30"
        form.cbArrival_TZ2.SelectedItem = "+05:45"
        form.cbSpeed_TZ1.SelectedItem = "+09:30"
        form.cbSpeed_TZ2.SelectedItem = "-11:00"
        form.txtDISTANCE1.Text = "1234"
        form.txtDISTANCE2.Text = "567"
        form.txtSPEED1.Text = "15.5"

        ' The new form can show the earlier values only if they were stored.
        form = Start()

        Assert.Equal({"-03:30", "+05:45", "+09:30", "-11:00"}, Texts({form.cbArrival_TZ1.SelectedItem, form.cbArrival_TZ2.SelectedItem, form.cbSpeed_TZ1.SelectedItem, form.cbSpeed_TZ2.SelectedItem}))
        Assert.Equal({"1234", "567", "15.5"}, {form.txtDISTANCE1.Text, form.txtDISTANCE2.Text, form.txtSPEED1.Text})
    End Sub

    <Fact>
    Public Sub VoyageTable_AddsAndDeletesRows_AndSaveWritesTheFileAndRefreshesBothLists()
        Dim form = Start()
        form.TabControl1.SelectedTab = form.TabPage3

        ' Button3 appends a placeholder row and selects its first cell.
        form.Button3.PerformClick()
        Dim added = form.DGV1.Rows(1)
        Assert.Equal({"", "", "", "00:00", "00:00"}, Texts(added.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        Assert.True(added.Cells(0).Selected)

        ' The highlighted new row goes, not the first row.
        form.Button4.PerformClick()
        ' Only the original row remains, checked by its voyage name.
        Assert.Equal({AdenMumbai}, form.DGV1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))

        form.Button3.PerformClick()
        ' SetValues fills the cells in column order.
        form.DGV1.Rows(1).SetValues("Suez - Jeddah", "650", "13", "+02:00", "+03:00")
        ' Button2 writes the grid to the voyage file and confirms with a message box.
        Assert.Contains("Your changes saved successfully.", MessageOf(Sub() form.Button2.PerformClick()))
        Dim saved As New DataSet()
        ' Reading the file back shows that the row reached the file and not just the grid.
        saved.ReadXml(Helper.VoyFile)
        Assert.Equal({"Suez - Jeddah", "650", "13", "+02:00", "+03:00"}, Texts(saved.Tables("VoyageTable").Rows(1).ItemArray))
        ' Saving also refills both voyage lists in table order.
        Assert.Equal({AdenMumbai, "Suez - Jeddah"}, Texts(form.cbVoyage1.Items))
        Assert.Equal({AdenMumbai, "Suez - Jeddah"}, Texts(form.cbVoyage2.Items))
    End Sub

    <Fact>
    Public Sub VoyageTable_SavedEmpty_StartsAgainWithTheEmptyTable()
        Dim form = Start()
        form.TabControl1.SelectedTab = form.TabPage3
        ' Selecting a cell of the only row makes Button4 remove it and leaves the table with no
        ' rows.
        form.DGV1.Rows(0).Cells(0).Selected = True
        form.Button4.PerformClick()
        ' The confirmation box is closed and its text ignored.
        MessageOf(Sub() form.Button2.PerformClick())

        ' Start is called outside MessageOf, so this load must show no box; if it did, the test
        ' would block.
        form = Start()

        Assert.Equal({"Voyage", "Distance", "Speed", "DEP.TZ", "ARR.TZ"}, form.DGV1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        ' Unlike the missing-file case, a saved empty file gives the headers with no placeholder
        ' row.
        Assert.Equal(0, form.DGV1.Rows.Count)
        Assert.Empty(form.cbVoyage1.Items)
        Assert.Empty(form.cbVoyage2.Items)
    End Sub

    <Fact>
    Public Sub VoyagePick_OnArrivalTime_FillsDistanceSpeedAndZones()
        Dim form = Start()

        ' Picking a voyage copies its distance, speed and both zones from the table into the
        ' arrival-time inputs, and that triggers a recalculation.
        form.cbVoyage1.SelectedItem = AdenMumbai

        Assert.Equal({"1650", "14"}, {form.txtDISTANCE1.Text, form.txtSPEED1.Text})
        Assert.Equal({"+03:00", "+05:30"}, Texts({form.cbArrival_TZ1.SelectedItem, form.cbArrival_TZ2.SelectedItem}))
        Assert.Equal("CALCULATED ETA for Aden - Mumbai", form.GroupBox3.Text)
        ' 1650 NM at 14 kn take 117.86 h.
        Assert.Equal("[TTG: 117.86 hrs]" & vbNewLine & "4 Days 21 Hours 51 Minutes", form.SteamTime1.Text)
    End Sub

    <Fact>
    Public Sub VoyagePick_OnRequiredSpeed_FillsDistanceAndZones()
        Dim form = Start()
        form.TabControl1.SelectedTab = form.TabPage2

        ' On the speed tab only the distance and zones are filled, because that tab has no speed
        ' input.
        form.cbVoyage2.SelectedItem = AdenMumbai

        Assert.Equal("1650", form.txtDISTANCE2.Text)
        Assert.Equal({"+03:00", "+05:30"}, Texts({form.cbSpeed_TZ1.SelectedItem, form.cbSpeed_TZ2.SelectedItem}))
        Assert.Equal("REQUIRED SPEED for Aden - Mumbai", form.GroupBox6.Text)
    End Sub

    <Fact>
    Public Sub NumberFields_TakeDigitsOneDotAndOneSign_AndRefuseOtherKeys()
        Dim box = Start().txtSPEED1
        box.Text = ""

        ' Each char goes through the handler and is appended only if not refused: a, the second
        ' dot and + are refused, while the comma must come back as a dot, since -, 1, 2, comma, 5
        ' and 3 become -12.53.
        For Each key In "-1a2,5.+3"
            Dim e As New KeyPressEventArgs(key)
            Raise(box, "OnKeyPress", e)
            If Not e.Handled Then box.Text &= e.KeyChar
        Next

        Assert.Equal("-12.53", box.Text)
        ' Backspace must pass through so that an entry can be edited.
        Dim backspace As New KeyPressEventArgs(ControlChars.Back)
        Raise(box, "OnKeyPress", backspace)
        Assert.False(backspace.Handled)
    End Sub

    <Fact>
    Public Sub About_ShowsNameVersionAddressAndCopyright()
        Dim form = Start()

        ' Clicking the picture box opens the About box.
        Dim message = MessageOf(Sub() Raise(form.PictureBox1, "OnClick", EventArgs.Empty))

        ' Caption and body are joined by MessageOf's line feed, while the lines of the body are
        ' joined with vbNewLine.
        Assert.StartsWith("About ETACalculator" & vbLf & "ETACalculator" & vbNewLine & "Version: 1.0.0" & vbNewLine, message)
        Assert.Contains("http://tools.example", message)
        Assert.EndsWith("Copyright © Alex Sample", message)
    End Sub

End Class
