''' <summary>
''' Drives frmBrasalor as a user does: each dialog or message box that Calculate opens is
''' answered from a WinForms Timer, and the grid is read once the status ends with "Completed".
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As New Brasalor.frmBrasalor()
    ' 150 distinct two-letter Devanagari words.
    Private Shared ReadOnly Words As String() = Enumerable.Range(0, 150).Select(Function(i) ChrW(&H915 + i \ 37) & ChrW(&H915 + i Mod 37)).ToArray()

    Public Sub New()
        Directory.CreateDirectory(folder)
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Function Write(name As String, text As String) As String
        Dim file As String = Path.Combine(folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>
    ''' Chooses the script and interval, presses Calculate and answers what opens: a message box
    ''' with OK, the folder dialog (at systemFolderPath) with OK, the file dialog with fileName.
    ''' Returns the texts of the message boxes.
    ''' </summary>
    Private Function Calculate(script As String, interval As Integer, Optional fileName As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Find(Of ComboBox)("cboScriptBlock").SelectedItem = script
        Find(Of NumericUpDown)("nudInterval").Value = interval
        Find(Of RadioButton)(If(fileName Is Nothing, "rbDirectory", "rbSingleTextFile")).Checked = True
        form.GetType().GetField("systemFolderPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, folder)
        Using answerer As New Timer With {.Interval = 100}
            AddHandler answerer.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(open) open IsNot form)
                    If dialog Is Nothing Then Return
                    Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If message IsNot Nothing Then
                        messages.Add(CStr(message.GetValue(dialog)))
                    ElseIf fileName IsNot Nothing Then
                        dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                    End If
                    dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "OK" OrElse button.Text = "Open").PerformClick()
                End Sub
            answerer.Start()
            Find(Of Button)("cmdBrowse").PerformClick()
        End Using
        Return messages
    End Function

    ''' <summary>Waits for "Completed" and returns the grid's rows as "tokens/types/difference/variation".</summary>
    Private Function GridRows(Optional previousStatus As String = Nothing) As String()
        Dim deadline As Date = Now.AddSeconds(60)
        Do Until Find(Of Label)("lblStatus").Text.EndsWith("Completed") AndAlso Find(Of Label)("lblStatus").Text <> previousStatus OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return Find(Of DataGridView)("dgv").Rows.Cast(Of DataGridViewRow)().Select(Function(row) String.Join("/", row.Cells.Cast(Of DataGridViewCell)().Select(Function(cell) cell.Value))).ToArray()
    End Function

    <Fact>
    Public Sub Start_ShowsScriptsIntervalAndChoices()
        Assert.Equal("Brasalor: Iterative Type-Token Analyser", form.Text)
        Assert.Equal(11, Find(Of ComboBox)("cboScriptBlock").Items.Count)
        Assert.Equal(100000D, Find(Of NumericUpDown)("nudInterval").Value)
        Assert.True(Find(Of RadioButton)("rbDirectory").Checked)
        Assert.Equal("Browse Text File", Find(Of RadioButton)("rbSingleTextFile").Text)
    End Sub

    <Fact>
    Public Sub Folder_CountsTxtAndXmlFilesInSubfolders()
        Write("a.txt", String.Join(" ", Words.Take(4)))
        Write("sub/b.xml", "<Doc><head>" & Words(100) & "</head><text><p>" & String.Join(" ", Words.Skip(2).Take(4)) & "</p></text></Doc>")
        Write("c.csv", Words(101))
        ' A file that another program holds open is left out, and the run still completes.
        Using locked As New FileStream(Write("locked.txt", Words(102)), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Assert.Empty(Calculate("Devanagari", 100000))

            Assert.Equal({"8/6/6/100"}, GridRows())
        End Using
        Assert.Contains("Files Completed: 2/3", Find(Of Label)("lblStatus").Text)
    End Sub

    <Fact>
    Public Sub SingleFile_GivesARowPerIntervalAndAFinalRow()
        Dim file As String = Write("one.txt", String.Join(vbLf, Words.Concat(Words.Take(100))))

        Assert.Empty(Calculate("Devanagari", 100, file))

        Assert.Equal({"100/100/100/100", "200/150/50/50", "250/150/0/0"}, GridRows())
        Assert.Contains("Files Completed: 1/1", Find(Of Label)("lblStatus").Text)
    End Sub

    <Fact>
    Public Sub SingleFile_SecondRunIsShownWhole_AndACalculateDuringARunIsIgnored()
        Dim file As String = Write("one.txt", String.Join(vbLf, Words.Concat(Words.Take(100))))
        Calculate("Devanagari", 100, file)
        GridRows()
        Dim firstStatus As String = Find(Of Label)("lblStatus").Text

        ' Holding the workers' lock keeps the second run in progress while Calculate is pressed again.
        Dim workersLock As Threading.Semaphore = CType(form.GetType().GetField("semaphoreALTypes", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Threading.Semaphore)
        workersLock.WaitOne()
        Try
            Calculate("Devanagari", 100, Write("two.txt", String.Join(" ", Words)))
            Assert.Empty(Calculate("Devanagari", 100, file))
        Finally
            workersLock.Release()
        End Try
        ' The workers add rows while this thread sleeps; the grid still shows the finished run.
        Threading.Thread.Sleep(500)
        Assert.Equal(3, Find(Of DataGridView)("dgv").Rows.Count)

        Assert.Equal({"100/100/100/100", "150/150/50/100"}, GridRows(firstStatus))
    End Sub

    <Fact>
    Public Sub SingleFile_CountsOnlyWordsOfTheScript()
        ' Punctuation, a numeral, a Latin word and a trailing zero width space with a ZWNJ.
        Dim file As String = Write("mixed.txt", "राम सीता, राम। घर १२ घर hello पानी राम" & ChrW(&H200B) & ChrW(&H200C))

        Calculate("Devanagari", 100, file)

        Assert.Equal({"7/4/4/100"}, GridRows())
    End Sub

    <Fact>
    Public Sub InputChecks_StopBeforeAnyCount()
        Write("c.csv", Words(0))

        Assert.Equal({"Select Script of the Corpus"}, Calculate(Nothing, 100))
        Assert.Equal({"No text or xml file found in the directory"}, Calculate("Devanagari", 100))
        Assert.Equal("|", Find(Of Label)("lblStatus").Text)
    End Sub
End Class
