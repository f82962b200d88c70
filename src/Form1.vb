' A calorie diary form that fills a food list from calories.txt, a fixed activity list, and a day
' log whose first row holds a rate computed from stored registry settings. The day log is saved
' per date as a .cal text file and reloaded whenever the calendar date changes. Picked foods and
' activities are copied into the log, and CalcCals keeps the day's net figure current. A
' background thread fetches link text and a target URL for LinkLabel1, and a button totals every
' .cal file in the working directory.
Imports System.Threading
Imports System.Net
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Computed once at load and placed as the burned value of the log's first row.
    ''' </summary>
    Dim BMR As Double
    Dim SAVED As Boolean = False
    Public Const APP_IDENT As String = "diet"
    ''' <summary>
    ''' Set by the background ad thread and read on link click; stays empty until a response
    ''' containing a '|' arrives, so clicks do nothing before that.
    ''' </summary>
    Dim adurl As String = ""


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The request runs off the UI thread so that a slow or failing network call does not delay
        ' loading.
        Dim adthread As New Thread(AddressOf RetrieveAd)
        adthread.Start()
        Application.DoEvents()
        ' The dialog is modal, so the registry values below are read only after it closes.
        settings.ShowDialog(Me)
        PopulateBurn()
        Dim s As String = io_d.ReadFile("calories.txt")
        ' Empty lines are dropped and each line's '#'-separated fields become cells in order;
        ' Button4 later takes field 0 as the name and field 2 as the intake.
        Dim ss As String() = s.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        For x As Int64 = 0 To ss.GetUpperBound(0)
            Dim item As String = ss(x)
            Dim itemss As String() = item.Split("#")
            DataGridView1.Rows.Add(itemss)
        Next

        Dim gender As Boolean
        ' If the stored text does not parse, gender stays False and the second formula applies.
        ' The weight, height and age settings must hold numbers, since CDbl is applied to them
        ' directly.
        Boolean.TryParse(GetSetting("RenteLor Software", "config", "gender", ""), gender)

        If gender Then
            ' Example with weigth 150, height 68, age 30: 786 + (652.5 + 48.28 − 141) = 1345.78.
            BMR = 786 + (4.35 * CDbl(GetSetting("RenteLor Software", "config", "weigth", "")) + 0.71 * CDbl(GetSetting("RenteLor Software", "config", "height", "")) - 4.7 * CDbl(GetSetting("RenteLor Software", "config", "age", "")))
        Else
            BMR = 79.2 + (6.21 * CDbl(GetSetting("RenteLor Software", "config", "weigth", "")) + 1.98 * CDbl(GetSetting("RenteLor Software", "config", "height", "")) - 4.7 * CDbl(GetSetting("RenteLor Software", "config", "age", "")))
        End If
        io_d.GetCalFiles()
        ' The BMR goes in the burned column, so an otherwise empty day nets to −BMR.
        DataGridView2.Rows.Add(New String() {"Average daily caloric burn", "", BMR})
        DataGridView2.AllowUserToAddRows = True
        DataGridView2.AllowUserToDeleteRows = True
        ' Runs the date handler by hand so a saved log for the starting date replaces the BMR row
        ' at startup.
        MonthCalendar1_DateChanged_1(MonthCalendar1, New System.Windows.Forms.DateRangeEventArgs(MonthCalendar1.SelectionStart, MonthCalendar1.SelectionEnd))
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The date line comes first; the loader starts at index 1 to skip it.
        Dim s As String = MonthCalendar1.SelectionStart.ToShortDateString & vbCrLf
        For Each r As DataGridViewRow In DataGridView2.Rows
            ' Rows whose three cells are all empty, such as the blank new-entry row, are left out
            ' of the file.
            If Len(r.Cells(0).Value & r.Cells(2).Value & r.Cells(1).Value) > 0 Then
                ' Fields are joined with a NUL character in the order name, intake, burned, which
                ' is the order the loaders split them back into.
                s &= r.Cells(0).Value & Chr(0) & r.Cells(1).Value & Chr(0) & r.Cells(2).Value & vbCrLf
            End If

        Next
        ' The file name is the date as yyyy-MM-dd, so loading must build it the same way.
        ' Saving the same date overwrites the earlier file.
        io_d.WriteText(s, MonthCalendar1.SelectionStart.ToString("yyyy-MM-dd") & ".cal")
        io_d.GetCalFiles()
        MsgBox("Sucesfully saved!", MsgBoxStyle.Exclamation)


    End Sub

    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)

    End Sub

    Private Sub MonthCalendar1_DateChanged_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Dim s As String = ""
        ' When no file exists for the date, the grid keeps whatever rows it already shows and the
        ' net label is not recalculated.
        If FileIO.FileSystem.FileExists(e.Start.ToString("yyyy-MM-dd") & ".cal") Then
            DataGridView2.Rows.Clear()
            s = io_d.ReadFile(e.Start.ToString("yyyy-MM-dd") & ".cal")
            Dim ss As String() = s.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            For x As Integer = 1 To ss.GetUpperBound(0)
                Dim r As String = ss(x)
                Dim rarr As String() = r.Split(Chr(0))
                ' Only lines that split into exactly three fields are restored.
                If rarr.Length = 3 Then
                    If rarr(0).Length + rarr(1).Length + rarr(2).Length > 0 Then
                        DataGridView2.Rows.Add(rarr)
                    End If
                End If

            Next
            CalcCals()
        End If
    End Sub
    Delegate Sub UpdateLKDelegate(ByVal [text] As String)
    Private Sub RetrieveAd()

        Try
            ' The reply is expected as text|url. A reply with no '|' sets the label and then fails
            ' on lines(1), leaving adurl empty. Every failure is swallowed, so the label may never
            ' change.
            Dim url As String = "http://ads.example/advertisement.php?app=" & APP_IDENT
            Dim DoRequest As HttpWebRequest = HttpWebRequest.Create(url)
            Dim DoResponse As HttpWebResponse = DoRequest.GetResponse()
            Dim GrabContent As StreamReader = New StreamReader(DoResponse.GetResponseStream)
            Dim Content As String = GrabContent.ReadToEnd()
            GrabContent.Close()
            DoResponse.Close()
            Dim lines() As String = Content.Split("|")
            Me.UpdateLK(lines(0))
            adurl = lines(1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Controls may only be touched on the UI thread, so a call from the ad thread re-enters this
    ''' method there through a synchronous Invoke.
    ''' </summary>
    Private Sub UpdateLK(ByVal [text] As String)
        If Me.InvokeRequired Then
            Me.Invoke(New UpdateLKDelegate(AddressOf UpdateLK), New Object() {[text]})
        Else
            Me.LinkLabel1.Text = [text]
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim adUri As Uri = Nothing
        ' Only absolute http or https addresses are opened.
        If adurl.Length > 0 AndAlso Uri.TryCreate(adurl, UriKind.Absolute, adUri) AndAlso (adUri.Scheme = Uri.UriSchemeHttp OrElse adUri.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(adUri.AbsoluteUri)
        End If
    End Sub

    ''' <summary>
    ''' This totals every .cal file in the current directory. Column 1 accumulates into tintake and
    ''' column 2 into tburned. The labels are refreshed per file, so they show the running sum, and
    ''' with no files they stay unchanged.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim currentDirInfo As New System.IO.DirectoryInfo(Environment.CurrentDirectory)
        Dim fis() As System.IO.FileInfo = currentDirInfo.GetFiles("*.cal")
        Dim tintake As Double = 0
        Dim tburned As Double = 0
        For Each fi As System.IO.FileInfo In fis
            Dim s As String = io_d.ReadFile(fi.FullName)
            Dim ss As String() = s.Split(vbCrLf)
            ' Index 0 is the date line, so reading starts at 1.
            For x As Int64 = 1 To ss.GetUpperBound(0)
                Dim ln As String = ss(x)
                Dim lnss As String() = ln.Split(Chr(0))
                If lnss.Length = 3 Then
                    If IsNumeric(lnss(1)) Then
                        ' The numeric text is converted implicitly to Double before being added.
                        tintake += lnss(1)
                    End If
                    If IsNumeric(lnss(2)) Then
                        tburned += lnss(2)
                    End If
                End If
            Next
            Label2.Text = "Total Calorie Intake: " & tintake
            Label3.Text = "Total Calories Burned: " & tburned
            Label4.Text = "Net: " & tintake - tburned
        Next

    End Sub

    ''' <summary>
    ''' CalcCals runs only from these two grid events and after a date is loaded, so a typed value
    ''' shows in the total on the next such event.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        Call CalcCals()
    End Sub
    ''' <summary>
    ''' Net is the intake column minus the burned column over every row, skipping non-numeric cells.
    ''' With the BMR row at 1345.78 and a 95 intake food, the total is −1250.78.
    ''' </summary>
    Private Sub CalcCals()
        Dim totcals As Double = 0
        For Each dataitem As DataGridViewRow In DataGridView2.Rows
            If IsNumeric(dataitem.Cells(1).Value) Then
                totcals = totcals + dataitem.Cells(1).Value
            End If
            If IsNumeric(dataitem.Cells(2).Value) Then
                totcals = totcals - dataitem.Cells(2).Value
            End If
        Next
        Label5.Text = "Net Calories Selected Day: " & totcals
    End Sub
    Private Sub DataGridView2_CellStyleContentChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellStyleContentChangedEventArgs) Handles DataGridView2.CellStyleContentChanged
        Call CalcCals()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This also removes the BMR row, which comes back only when a saved date is loaded.
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub PopulateBurn()
        ' The second value of each row is copied unchanged into the burned column by Button5.
        DataGridView3.Rows.Add("Aerobic Dancing", "6.6")
        DataGridView3.Rows.Add("Basketball full court", "11.2")
        DataGridView3.Rows.Add("Bicycling -Stationary 10 mph", "6.3")
        DataGridView3.Rows.Add("Bicycling -Stationary 20 mph", "13.3")
        DataGridView3.Rows.Add("Bicycling - 10 mph", "6.3")
        DataGridView3.Rows.Add("Dancing - Rock & Roll", "3.8")
        DataGridView3.Rows.Add("Golf - using handcart", "3.8")
        DataGridView3.Rows.Add("Hiking (with backpack)", "6.7")
        DataGridView3.Rows.Add("Jogging - 5 mph", "9.2")
        DataGridView3.Rows.Add("Lawn Mowing (power motor)", "4.0")
        DataGridView3.Rows.Add("Running - 8 mph", "11.9")
        DataGridView3.Rows.Add("Sex - active", "4.3")
        DataGridView3.Rows.Add("Skating - fast", "9.3")
        DataGridView3.Rows.Add("Skiing - down hill", "10.4")
        DataGridView3.Rows.Add("Skiing - cross country", "15")
        DataGridView3.Rows.Add("Snow shoveling - light", "9.1")
        DataGridView3.Rows.Add("Snow shoveling - heavy", "15.7")
        DataGridView3.Rows.Add("Stair Climbing - normal speed", "6.7")
        DataGridView3.Rows.Add("Swimming - 20 yds. a min.", "4.5")
        DataGridView3.Rows.Add("Swimming - 60 yds. a min.", "12.5")
        DataGridView3.Rows.Add("Tennis (singles)", "8.9")
        DataGridView3.Rows.Add("Volleyball", "8.9")
        DataGridView3.Rows.Add("Walking, 2 mph", "2.8")
        DataGridView3.Rows.Add("Walking 4 mph", "5.2")


    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The match is a case-insensitive substring test. An empty box matches every named row
            ' because InStr returns 1 for an empty search string.
            If Not row.Cells(0).Value = Nothing AndAlso InStr(row.Cells(0).Value.ToString.ToLower, TextBox1.Text.ToLower) > 0 Then
                row.Visible = True
            Else
                ' Hiding the uncommitted new row throws, and the Try skips that row.
                Try
                    row.Visible = False
                Catch ex As Exception

                End Try

            End If
        Next
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        For Each row As DataGridViewRow In DataGridView3.Rows
            If Not row.Cells(0).Value = Nothing AndAlso InStr(row.Cells(0).Value.ToString.ToLower, TextBox2.Text.ToLower) > 0 Then
                row.Visible = True
            Else
                Try
                    row.Visible = False
                Catch ex As Exception

                End Try

            End If
        Next
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim r As DataGridViewRow = DataGridView1.SelectedRows(0)
            ' Cell 2 of the food row goes into the intake column, and the burned column is left
            ' empty.
            DataGridView2.Rows.Add(r.Cells(0).Value, r.Cells(2).Value)

        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView3.SelectedRows.Count > 0 Then
            Dim r As DataGridViewRow = DataGridView3.SelectedRows(0)

            ' The activity's value goes into the burned column with an empty intake.
            DataGridView2.Rows.Add(r.Cells(0).Value, "", r.Cells(1).Value)
        End If
    End Sub

End Class
