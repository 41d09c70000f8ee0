' Drives a two-tab voyage calculator. One tab estimates arrival from distance, speed, departure
' date and time and two time zones; the other finds the speed needed to cover a distance between
' two dates. Input changes run handlers that store the control's value with SaveSetting and call
' CalcETA, which computes only for the selected tab through Helper. Time-zone combos keep a
' numeric offset in Tag, set when their selection changes, and CalcETA reads those Tags. Voyages
' load from an XML file into Helper.VoyDataSet, are edited in DGV1 and written back, and choosing
' a voyage fills the inputs.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Registry app name and section for GetSetting and SaveSetting. Each control's Name serves as
    ''' its key, so renaming a control orphans its stored value.
    ''' </summary>
    Dim Settings_AppName As Object = "ETA_Calculator"
    Dim Settings_Section As Object = "Settings"


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = System.Drawing.Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        Me.Text = ProductName & " " & ProductVersion & "  (Made by Alex Sample)"
        ' The four time-zone combos get the same key list before LoadSettings runs, since
        ' assigning SelectedItem a saved string only selects it when a matching item already
        ' exists.
        With cbArrival_TZ1.Items
            .AddRange(Helper.__getTZList.Keys.ToArray)
        End With
        With cbArrival_TZ2.Items
            .AddRange(Helper.__getTZList.Keys.ToArray)
        End With
        With cbSpeed_TZ1.Items
            .AddRange(Helper.__getTZList.Keys.ToArray)
        End With
        With cbSpeed_TZ2.Items
            .AddRange(Helper.__getTZList.Keys.ToArray)
        End With
        ' Assigning the saved values fires the combo and text change handlers, so Tags, zone
        ' labels and results are set up here, and each value is written back once.
        LoadSettings()

        LoadVoyagesXML()
    End Sub
    Sub LoadSettings()
        ' The default "00:00" applies when nothing is stored; a string absent from the list leaves
        ' the combo's selection unchanged and its Tag unset.
        cbArrival_TZ1.SelectedItem = GetSetting(Settings_AppName, Settings_Section, cbArrival_TZ1.Name, "00:00")
        cbArrival_TZ2.SelectedItem = GetSetting(Settings_AppName, Settings_Section, cbArrival_TZ2.Name, "00:00")
        cbSpeed_TZ1.SelectedItem = GetSetting(Settings_AppName, Settings_Section, cbSpeed_TZ1.Name, "00:00")
        cbSpeed_TZ2.SelectedItem = GetSetting(Settings_AppName, Settings_Section, cbSpeed_TZ2.Name, "00:00")
        txtDISTANCE1.Text = GetSetting(Settings_AppName, Settings_Section, txtDISTANCE1.Name, "0")
        txtDISTANCE2.Text = GetSetting(Settings_AppName, Settings_Section, txtDISTANCE2.Name, "0")
        txtSPEED1.Text = GetSetting(Settings_AppName, Settings_Section, txtSPEED1.Name, "0")
    End Sub

    Sub SaveSettings(ctrl_for_saving As Control)

        If TypeOf (ctrl_for_saving) Is ComboBox Then
            Dim cb As ComboBox = CType(ctrl_for_saving, ComboBox)
            ' SelectedItem is stored as its string form, which LoadSettings later matches against
            ' the list items.
            SaveSetting(Settings_AppName, Settings_Section, ctrl_for_saving.Name, cb.SelectedItem)
        End If
        If TypeOf (ctrl_for_saving) Is TextBox Then
            SaveSetting(Settings_AppName, Settings_Section, ctrl_for_saving.Name, ctrl_for_saving.Text)
        End If

    End Sub
    Private Sub cbTZ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbArrival_TZ1.SelectedIndexChanged, cbArrival_TZ2.SelectedIndexChanged, cbSpeed_TZ1.SelectedIndexChanged, cbSpeed_TZ2.SelectedIndexChanged
        ' Turns the first space-separated token of the item, an "hh:mm" offset, into decimal
        ' hours: "05:30" becomes "05.5" and Val gives 5.5, while "-03:00" becomes "-03.0", giving
        ' -3. CalcETA passes these Tags to Helper.
        sender.tag = Val(sender.SelectedItem.ToString.Split().First.Replace(":00", ".0").Replace(":30", ".5").Replace(":45", ".75"))
        ' Sender is late-bound, so the label is chosen by comparing Names; its text is the list
        ' value for the selected key.
        Select Case sender.Name
            Case cbArrival_TZ1.Name
                LArrival_TZ1.Text = Helper.__getTZList.Item(cbArrival_TZ1.SelectedItem)
            Case cbArrival_TZ2.Name
                LArrival_TZ2.Text = Helper.__getTZList.Item(cbArrival_TZ2.SelectedItem)
            Case cbSpeed_TZ1.Name
                LSpeed_TZ1.Text = Helper.__getTZList.Item(cbSpeed_TZ1.SelectedItem)
            Case cbSpeed_TZ2.Name
                LSpeed_TZ2.Text = Helper.__getTZList.Item(cbSpeed_TZ2.SelectedItem)
        End Select


        ' Saving happens on every selection change, including those made by voyage selection and
        ' LoadSettings.
        SaveSettings(sender)
        CalcETA()
    End Sub
    Private Sub cbVoyage1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbVoyage1.SelectedIndexChanged


        ' Fills the ETA tab's inputs from the chosen voyage. Each assignment fires its own change
        ' handler, which saves and recalculates, so CalcETA runs several times here with the
        ' inputs filled so far.
        txtDISTANCE1.Text = Helper.getVoyDIST(sender.SelectedItem)
        txtSPEED1.Text = Helper.getVoySPEED(sender.SelectedItem)

        cbArrival_TZ1.SelectedItem = Helper.getVoyDepTZ(sender.SelectedItem)
        cbArrival_TZ2.SelectedItem = Helper.getVoyArrTZ(sender.SelectedItem)
        ' When no voyage is selected, ToString on Nothing throws and the group box keeps the plain
        ' title.
        Try
            GroupBox3.Text = "CALCULATED ETA for " & sender.selecteditem.ToString().Trim
        Catch ex As Exception
            GroupBox3.Text = "CALCULATED ETA"
        End Try

        CalcETA()
    End Sub
    Private Sub cbVoage2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbVoyage2.SelectedIndexChanged
        ' Speed is not copied because this tab computes it; only distance and both zones come from
        ' the voyage.
        txtDISTANCE2.Text = Helper.getVoyDIST(sender.SelectedItem)
        cbSpeed_TZ1.SelectedItem = Helper.getVoyDepTZ(sender.SelectedItem)
        cbSpeed_TZ2.SelectedItem = Helper.getVoyArrTZ(sender.SelectedItem)
        Try
            GroupBox6.Text = "REQUIRED SPEED for " & sender.selecteditem.ToString().Trim
        Catch ex As Exception
            GroupBox6.Text = "REQUIRED SPEED"
        End Try
        CalcETA()
    End Sub
    Private Sub CalcETA()
        ' Only tab 0 (ETA) and tab 1 (required speed) compute; on any other tab nothing changes.
        ' Tags stay Nothing until a zone is selected.
        Select Case TabControl1.SelectedIndex
            Case 0
                CalculatedETA.Text = Helper.getETA(Val(txtDISTANCE1.Text), Val(txtSPEED1.Text), pDate1.Value.Date, pTime1.Value, cbArrival_TZ1.Tag, cbArrival_TZ2.Tag)
                Try
                    ' Time to go is distance over speed, rounded to two decimals by formatting and
                    ' read back with Val: 100 / 12 = 8.333 gives 8.33 hours, which ConvertToSting
                    ' shows as 0 Days 8 Hours 19 Minutes.
                    Dim tts As Double = Val(Val(txtDISTANCE1.Text) / Val(txtSPEED1.Text)).ToString("#.00")
                    SteamTime1.Text = String.Format("[TTG: {0} hrs]{1}{2}", tts, vbNewLine, ConvertToSting(tts))
                Catch ex As Exception
                    ' A throw here, such as TimeSpan.FromHours rejecting the value, blanks only
                    ' the steaming time while the ETA already set stays.
                    SteamTime1.Text = ""
                End Try
            Case 1
                CalculatedSPEED.Text = Helper.getSPEED(Val(txtDISTANCE2.Text), pDate2.Value.Date, pTime2.Value, pDate3.Value.Date, pTime3.Value, cbSpeed_TZ1.Tag, cbSpeed_TZ2.Tag)
                Try
                    SteamTime2.Text = Helper.getSTEAMTIME_BTW_DATES(pDate2.Value.Date, pTime2.Value, pDate3.Value.Date, pTime3.Value, cbSpeed_TZ1.Tag, cbSpeed_TZ2.Tag)
                Catch ex As Exception
                    SteamTime2.Text = ""
                End Try

        End Select
    End Sub
    Function ConvertToSting(totalHours As Double) As String
        ' Days is whole days, and Hours and Minutes are the remainders, with seconds dropped: 30.5
        ' hours gives 1 Days 6 Hours 30 Minutes.
        Dim span As TimeSpan = TimeSpan.FromHours(totalHours)
        Dim totalDays As Integer = span.Days
        Dim totalHrs As Integer = span.Hours
        Dim totalMins As Integer = span.Minutes
        Return String.Format("{0} Days {1} Hours {2} Minutes", totalDays, totalHrs, totalMins)
    End Function
    Sub LoadVoyagesXML()
        ' A fresh DataSet replaces any earlier one, and FillVoyageTable clears the grid, so a
        ' reload discards unsaved grid edits.
        Helper.VoyDataSet = New DataSet
        ' The file sits beside the executable, named by Helper.VoyFile; Button2 writes to the same
        ' path.
        If File.Exists(Path.Combine(Application.StartupPath, Helper.VoyFile)) Then
            Helper.VoyDataSet.ReadXml(Path.Combine(Application.StartupPath, Helper.VoyFile))
            FillVoyageTable()

            Try
                cbVoyage1.Items.Clear()
                cbVoyage2.Items.Clear()
                cbVoyage1.Items.AddRange(Helper.getVoyNames)
                cbVoyage2.Items.AddRange(Helper.getVoyNames)
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        Else
            MsgBox("No voyages added." & vbNewLine & "Please add voyages for quick calculation.")
            ' Without a file, a one-row table with the five expected columns and "00:00" zones is
            ' built in memory so the editor still shows its columns. It is written only when
            ' Button2 is clicked, and the voyage combos stay empty in this case.
            Dim myXML As New XElement("VoyData", New XElement("VoyageTable", New XElement("Voyage", ""), New XElement("Distance", ""), New XElement("Speed", ""), New XElement("DEP.TZ", "00:00"), New XElement("ARR.TZ", "00:00")))
            Helper.VoyDataSet.ReadXml(New IO.StringReader(myXML.ToString))
            FillVoyageTable()
        End If

    End Sub
    Sub FillVoyageTable()
        DGV1.Rows.Clear()
        DGV1.Columns.Clear()

        ' Grid columns follow the table's columns in order. The two zone columns become combo
        ' columns listing the zone keys, so a stored zone must match a key to display.
        For Each col As DataColumn In Helper.VoyDataSet.Tables("VoyageTable").Columns
            Select Case col.ColumnName
                Case "DEP.TZ"
                    Dim cbTZ As New DataGridViewComboBoxColumn() With {.HeaderText = "DEP.TZ"}

                    cbTZ.Items.AddRange(Helper.__getTZList.Keys.ToArray)


                    DGV1.Columns.Add(cbTZ)
                Case "ARR.TZ"
                    Dim cbTZ As New DataGridViewComboBoxColumn() With {.HeaderText = "ARR.TZ"}

                    cbTZ.Items.AddRange(Helper.__getTZList.Keys.ToArray)
                    DGV1.Columns.Add(cbTZ)
                Case Else
                    DGV1.Columns.Add(New DataGridViewTextBoxColumn() With {.HeaderText = col.ColumnName})
            End Select


        Next
        For Each dr As DataRow In Helper.VoyDataSet.Tables("VoyageTable").Rows
            ' Rows are copied by position, so the table needs at least five columns in the seed
            ' table's order; each value lands in the grid column at the same index.
            DGV1.Rows.Add(dr(0), dr(1), dr(2), dr(3), dr(4))
        Next

        ' Sorting is disabled so the grid order stays the row order that Button2 writes back.
        For Each column As DataGridViewColumn In DGV1.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
    Private Sub TabControl1_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        If e.TabPage Is TabPage3 Then
            ' Reloads only while the grid has no columns, so returning to the editor keeps unsaved
            ' edits.
            If DGV1.ColumnCount = 0 Then LoadVoyagesXML()
        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' A new row gets an empty name, distance and speed with "00:00" zones, and its first cell
        ' is selected for typing.
        DGV1.Rows.Add("", "", "", "00:00", "00:00")
        DGV1.ClearSelection()
        DGV1.Rows(DGV1.Rows.Count - 1).Cells(0).Selected = True
        DGV1.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DGV1.SelectedCells.Count > 0 Then
            ' Only the row of the first selected cell is removed, even when cells from several
            ' rows are selected.
            DGV1.Rows.RemoveAt(DGV1.SelectedCells(0).RowIndex)
        End If
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' The table is emptied and refilled from every grid row by column position, then
            ' written with its schema so the column definitions come back on the next ReadXml.
            Helper.VoyDataSet.Tables("VoyageTable").Rows.Clear()

            For Each r As DataGridViewRow In DGV1.Rows
                Helper.VoyDataSet.Tables("VoyageTable").Rows.Add(r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value, r.Cells(4).Value)
            Next

            Helper.VoyDataSet.WriteXml(Path.Combine(Application.StartupPath, Helper.VoyFile), XmlWriteMode.WriteSchema)
            MsgBox("Your changes saved successfully.")

            ' The voyage combos are refilled from the saved data so new names can be chosen at
            ' once.
            cbVoyage1.Items.Clear()
            cbVoyage1.Items.AddRange(Helper.getVoyNames)
            cbVoyage2.Items.Clear()
            cbVoyage2.Items.AddRange(Helper.getVoyNames)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Date and time pickers and the tab control are neither ComboBox nor TextBox, so SaveSettings
    ''' stores nothing for them. For these, this handler only recalculates, so the tab that is
    ''' chosen shows results from the inputs it holds.
    ''' </summary>
    Private Sub MyTextBoxes_TextChanged(sender As Object, e As EventArgs) Handles txtDISTANCE1.TextChanged, txtSPEED1.TextChanged, txtDISTANCE2.TextChanged, pDate1.KeyPress, pTime3.KeyPress, pTime1.KeyPress, pTime2.ValueChanged, pTime2.KeyPress, pTime1.ValueChanged, pDate3.ValueChanged, pDate3.KeyPress, pDate2.ValueChanged, pDate2.KeyPress, pDate1.ValueChanged, pTime3.ValueChanged, TabControl1.SelectedIndexChanged
        SaveSettings(sender)
        CalcETA()
    End Sub

    Private Sub ShowToolTip(sender As Object, e As EventArgs) Handles LSpeed_TZ1.MouseEnter, LSpeed_TZ2.MouseEnter, LArrival_TZ2.MouseEnter, LArrival_TZ1.MouseEnter

        ' Shows the label's own text, the zone description set by cbTZ_SelectedIndexChanged, as a
        ' tooltip; the MouseLeave handler below hides it.
        ToolTip1.Show(sender.text, sender)

    End Sub
    Private Sub LArrival_TZ1_MouseLeave(sender As Object, e As EventArgs) Handles LArrival_TZ1.MouseLeave, LArrival_TZ2.MouseLeave, LSpeed_TZ1.MouseLeave, LSpeed_TZ2.MouseLeave
        ToolTip1.Hide(sender)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim xMsg = Application.ProductName & vbNewLine & "Version: " & Application.ProductVersion & vbNewLine & vbNewLine
        xMsg &= "Small tool to calculate estimated time of arrival as well as required speed to the destination." & vbNewLine & vbNewLine
        xMsg &= "http://tools.example" & vbNewLine
        xMsg &= My.Application.Info.Copyright
        MsgBox(xMsg, vbSystemModal + vbInformation, "About " & Application.ProductName)
    End Sub
End Class
