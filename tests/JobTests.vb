<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each of the program's jobs, through the forms as the program joins them.</summary>
Public Class JobTests
    Inherits FormTest

    ''' <summary>
    ''' The callback runs from the dialog's Shown handler while Form1's Load is still waiting on the
    ''' modal dialog, so it reads DataGridView3 before OK returns; one row then against 25
    ''' afterwards shows that the burn list is filled only after the dialog closes.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTheModalSettingsDialogBeforeTheMainWindowAndItsGrids()
        ' It starts at -1 so that a callback that never ran cannot pass as a real count.
        Dim burnRowsDuringDialog As Integer = -1
        Dim form As Form1 = StartForm1(Sub(dialog)
                                           Assert.True(dialog.Modal)
                                           burnRowsDuringDialog = Diet_Progress_Monitor.My.Forms.Form1.DataGridView3.Rows.Count
                                           TypeProfile(dialog, "30", "150", "70", False)
                                       End Sub)
        Assert.Equal(1, burnRowsDuringDialog)
        Assert.True(form.Visible)
        ' The grid holds one row per calories.txt line plus the trailing new-row placeholder,
        ' which is where the +1 comes from.
        Assert.Equal(File.ReadAllLines("calories.txt").Length + 1, form.DataGridView1.Rows.Count)
        Assert.Equal(25, form.DataGridView3.Rows.Count)
        ' Row 0 of the daily table is the computed burn entry that later tests read from cell 2.
        Assert.Equal("Average daily caloric burn", form.DataGridView2.Rows(0).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub ProfileStoredByOkIsShownAgainAtTheNextStartAndItsBoxesTakeOnlyNumbers()
        StartForm1(Sub(dialog)
                       ' The age box is emptied first, so it holds only what is typed next; "41"
                       ' at the second start shows that the x was refused and the digits kept.
                       TypeProfile(dialog, "", "160.5", "65", True)
                       ' Each key reaches the box as the window message WM_CHAR (&H102), as typing sends it.
                       For Each typed As Char In "4x1"
                           ' Sending WM_CHAR through WindowTarget goes through the box's own key
                           ' handling, whereas setting Text would get past its digit filter.
                           dialog.TextBox1.WindowTarget.OnMessage(Message.Create(dialog.TextBox1.Handle, &H102, New IntPtr(AscW(typed)), IntPtr.Zero))
                       Next
                   End Sub)
        ' Clearing the default instance makes the next StartForm1 build a new Form1, whose Load
        ' opens the dialog again, so the values read there come from what OK stored.
        Diet_Progress_Monitor.My.Forms.Form1 = Nothing
        Dim shown As String() = Nothing
        ' This callback only reads the boxes, so OK is clicked with the stored values left as they
        ' are.
        StartForm1(Sub(dialog) shown = {dialog.TextBox1.Text, dialog.TextBox2.Text, dialog.TextBox3.Text, dialog.RadioButton1.Checked.ToString})
        Assert.Equal({"41", "160.5", "65", "True"}, shown)
    End Sub

    <Fact>
    Public Sub ConvertButtonsTurnKilogramsIntoPoundsAndCentimetresIntoInchesAndNonNumbersIntoZero()
        Dim converted As New List(Of String)
        StartForm1(Sub(dialog)
                       TypeProfile(dialog, "30", "70", "tall", False)
                       dialog.Button3.PerformClick()
                       converted.Add(dialog.TextBox3.Text)
                       dialog.TextBox3.Text = "180"
                       dialog.Button2.PerformClick()
                       dialog.Button3.PerformClick()
                       converted.AddRange({dialog.TextBox2.Text, dialog.TextBox3.Text})
                   End Sub)
        ' The non-number "tall" becomes "0"; the other expected values equal 70 × 2.205 = 154.35
        ' and 180 × 0.393 = 70.74.
        Assert.Equal({"0", "154.35", "70.74"}, converted)
    End Sub

    ''' <summary>
    ''' Worked values: female gives 786 + 652.5 + 49.7 − 141 = 1347.2, and male gives 79.2 + 931.5 +
    ''' 138.6 − 141 = 1008.3.
    ''' </summary>
    <Theory>
    <InlineData(True, 786 + (4.35 * 150 + 0.71 * 70 - 4.7 * 30))>
    <InlineData(False, 79.2 + (6.21 * 150 + 1.98 * 70 - 4.7 * 30))>
    Public Sub AverageDailyBurnFollowsTheFormulaOfTheStoredGender(ByVal female As Boolean, ByVal expected As Double)
        Dim form As Form1 = StartForm1(Sub(dialog) TypeProfile(dialog, "30", "150", "70", female))
        ' The precision of 6 decimal places absorbs floating-point rounding in the sum.
        Assert.Equal(expected, CDbl(form.DataGridView2.Rows(0).Cells(2).Value), 6)
    End Sub

    <Fact>
    Public Sub FoodListShowsCaloriesTxtFiltersByNameAndAddsTheFoodToTheIntakeColumn()
        Dim form As Form1 = StartForm1()
        Dim foods As String() = File.ReadAllLines("calories.txt")
        ' Each grid row must give back its calories.txt line as three '#'-separated fields, in
        ' file order.
        Assert.Equal(foods, From row As DataGridViewRow In form.DataGridView1.Rows Where Not row.IsNewRow
                            Select row.Cells(0).Value & "#" & row.Cells(1).Value & "#" & row.Cells(2).Value)
        form.TextBox1.Text = "BREAD"
        ' "BREAD" matching "Bread" shows the filter ignores case; rows that do not match stay in
        ' the grid with Visible set to False.
        Assert.Equal({"Bread, whole wheat", "Bread, white"}, From row As DataGridViewRow In form.DataGridView1.Rows Where row.Visible AndAlso Not row.IsNewRow
                                                             Select row.Cells(0).Value)
        form.DataGridView1.ClearSelection()
        ' The last food line is selected, and the filter has left it visible; its calories land in
        ' the intake column.
        form.DataGridView1.Rows(foods.Length - 1).Selected = True
        form.Button4.PerformClick()
        Assert.Equal("Bread, white|66|", TableRows(form).Last())
    End Sub

    <Fact>
    Public Sub BurnListHasItsActivitiesFiltersByNameAndAddsTheRateToTheBurnedColumn()
        Dim form As Form1 = StartForm1()
        form.TabControl1.SelectedTab = form.TabPage2
        form.TextBox2.Text = "ski"
        Dim shown As DataGridViewRow() = (From row As DataGridViewRow In form.DataGridView3.Rows Where row.Visible AndAlso Not row.IsNewRow).ToArray()
        Assert.Equal({"Skiing - down hill", "Skiing - cross country"}, shown.Select(Function(row) row.Cells(0).Value))
        form.DataGridView3.ClearSelection()
        shown(1).Selected = True
        form.Button5.PerformClick()
        ' An activity fills only the burned column, so intake stays empty.
        Assert.Equal("Skiing - cross country||15", TableRows(form).Last())
    End Sub

    <Fact>
    Public Sub DailyNetIsIntakeLessBurnedSkippingNonNumbers()
        ' Day-file fields are split by Chr(0): description, intake, burned. The net is 2000 − 1500
        ' = 500, and "some" and "n/a" add nothing.
        WriteDay(New Date(2026, 3, 14), "Lunch" & Chr(0) & "2000" & Chr(0), "Run" & Chr(0) & Chr(0) & "1500", "Snack" & Chr(0) & "some" & Chr(0) & "n/a")
        Dim form As Form1 = StartForm1()
        form.MonthCalendar1.SetDate(New Date(2026, 3, 14))
        Assert.Equal("Net Calories Selected Day: 500", form.Label5.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTableToTheSelectedDatesFileAndBoldsTheDate()
        Dim form As Form1 = StartForm1()
        Dim day As New Date(2026, 3, 14)
        form.MonthCalendar1.SetDate(day)
        form.DataGridView2.Rows.Add("Apple", "95")
        ' ClickThroughMessage returns True only if a modal box opened, so this also checks that
        ' Save confirms.
        Assert.True(ClickThroughMessage(form.Button1))
        Dim burn As String = form.DataGridView2.Rows(0).Cells(2).Value
        ' Under the invariant culture the date line reads MM/dd/yyyy, while the file name uses
        ' yyyy-MM-dd; an empty cell leaves adjacent Chr(0) separators.
        Assert.Equal({"03/14/2026", "Average daily caloric burn" & Chr(0) & Chr(0) & burn, "Apple" & Chr(0) & "95" & Chr(0)}, File.ReadAllLines("2026-03-14.cal"))
        Assert.Contains(day, form.MonthCalendar1.BoldedDates)
    End Sub

    <Fact>
    Public Sub SelectingADateWithAFileLoadsItsRowsAndOneWithoutLeavesTheTable()
        WriteDay(New Date(2026, 3, 14), "Toast" & Chr(0) & "120" & Chr(0), "Swim" & Chr(0) & Chr(0) & "200")
        Dim form As Form1 = StartForm1()
        form.MonthCalendar1.SetDate(New Date(2026, 3, 14))
        Assert.Equal({"Toast|120|", "Swim||200"}, TableRows(form))
        ' 15 March has no file, so the rows loaded for the 14th stay.
        form.MonthCalendar1.SetDate(New Date(2026, 3, 15))
        Assert.Equal({"Toast|120|", "Swim||200"}, TableRows(form))
    End Sub

    <Fact>
    Public Sub ClearTableEmptiesTheDailyTable()
        Dim form As Form1 = StartForm1()
        form.Button2.PerformClick()
        Assert.Empty(TableRows(form))
    End Sub

    <Fact>
    Public Sub CalculateTotalsAddsUpEveryDayFile()
        WriteDay(New Date(2026, 3, 14), "Toast" & Chr(0) & "120" & Chr(0), "Swim" & Chr(0) & Chr(0) & "200")
        ' "lots" is not a number: intake is 120 + 600 = 720, burned is 200, and the net is 720 −
        ' 200 = 520.
        WriteDay(New Date(2026, 3, 15), "Pasta" & Chr(0) & "600" & Chr(0), "Note" & Chr(0) & "lots" & Chr(0))
        Dim form As Form1 = StartForm1()
        form.Button3.PerformClick()
        Assert.Equal({"Total Calorie Intake: 720", "Total Calories Burned: 200", "Net: 520"}, {form.Label2.Text, form.Label3.Text, form.Label4.Text})
    End Sub

    <Fact>
    Public Sub AdBannerShowsTheTextOfTheAdForDietFromTheAdService()
        Dim port As Integer
        ' Binding to port 0 lets the system pick a free loopback port; the probe stops so the
        ' server can take that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AdServer.exe") & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using server As Process = Process.Start(start)
            Try
                ' This waits for the server's listening line, so the form's request cannot arrive
                ' before the port is open.
                server.StandardOutput.ReadLine()
                Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
                ' DefaultWebProxy is reassigned after http_proxy is set, so it is read with the
                ' new value in place.
                Net.WebRequest.DefaultWebProxy = Net.WebRequest.GetSystemWebProxy()
                Dim form As Form1 = StartForm1()
                Dim giveUp As Date = Now.AddSeconds(20)
                ' The ad arrives after Show returns; DoEvents lets the form handle it while the
                ' loop polls for up to 20 seconds.
                Do While form.LinkLabel1.Text = "" AndAlso Now < giveUp
                    Application.DoEvents()
                    Thread.Sleep(50)
                Loop
                Assert.Equal("Fresh, light recipes for every day of your diet", form.LinkLabel1.Text)
            Finally
                ' In Finally, the variable is cleared and the server stopped even when an assert
                ' fails.
                Environment.SetEnvironmentVariable("http_proxy", Nothing)
                server.Kill()
            End Try
        End Using
    End Sub
End Class
