''' <summary>
''' Runs the program's own forms in a temporary working folder that holds the shipped calories.txt,
''' under the invariant culture. Form1 is the default instance that My.Forms gives, as at the
''' program's start, and its modal settings dialog is answered by clicking OK_Button.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly startFolder As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "calories.txt"), Path.Combine(Folder, "calories.txt"))
        Environment.CurrentDirectory = Folder
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Shows Form1. In the settings dialog that its Load opens, inDialog acts as the person, or a
    ''' profile of 30 years, 150 lb, 70 in, male is typed; then OK is clicked.
    ''' </summary>
    Protected Shared Function StartForm1(Optional ByVal inDialog As Action(Of settings) = Nothing) As Form1
        Diet_Progress_Monitor.My.Forms.settings = Nothing
        Dim dialog As settings = Diet_Progress_Monitor.My.Forms.settings
        AddHandler dialog.Shown, Sub()
                                     If inDialog Is Nothing Then
                                         TypeProfile(dialog, "30", "150", "70", False)
                                     Else
                                         inDialog(dialog)
                                     End If
                                     dialog.OK_Button.PerformClick()
                                 End Sub
        Diet_Progress_Monitor.My.Forms.Form1.Show()
        Return Diet_Progress_Monitor.My.Forms.Form1
    End Function

    Protected Shared Sub TypeProfile(ByVal dialog As settings, ByVal age As String, ByVal weight As String, ByVal height As String, ByVal female As Boolean)
        dialog.TextBox1.Text = age
        dialog.TextBox2.Text = weight
        dialog.TextBox3.Text = height
        dialog.RadioButton1.Checked = female
        dialog.RadioButton2.Checked = Not female
    End Sub

    ''' <summary>Clicks the button and closes the message box that it opens; False when none opens.</summary>
    Protected Shared Function ClickThroughMessage(ByVal button As Button) As Boolean
        Dim opened As Boolean = False
        Using timer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms
                                           If box.Modal Then
                                               opened = True
                                               box.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return opened
    End Function

    ''' <summary>The daily table's rows, each as "description|intake|burned".</summary>
    Protected Shared Function TableRows(ByVal form As Form1) As String()
        Return (From row As DataGridViewRow In form.DataGridView2.Rows Where Not row.IsNewRow
                Select String.Join("|", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value)).ToArray()
    End Function

    ''' <summary>Writes a day file as the program saves one: its date line, then a line a row.</summary>
    Protected Shared Sub WriteDay(ByVal day As Date, ByVal ParamArray rows As String())
        File.WriteAllText(day.ToString("yyyy-MM-dd") & ".cal", day.ToShortDateString & vbCrLf & String.Join(vbCrLf, rows) & vbCrLf)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Diet_Progress_Monitor.My.Forms.Form1 = Nothing
        Environment.CurrentDirectory = startFolder
        Directory.Delete(Folder, True)
    End Sub
End Class
