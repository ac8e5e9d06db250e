Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Reads the chosen corpus on pool threads and fills dtTypeToken with one row per interval of
''' tokens, plus a final row for the remainder.
''' </summary>
Public Class frmBrasalor
#Region "Variables"
    Private systemFolderPath As String
    Private NoNumeral As Boolean
    Private NoPunc As Boolean
    Private OnlyScriptBlock As Boolean
    Private rangemin As Integer
    Private rangemax As Integer
    Private txtfilelist() As String
    Private dtTypeToken As New DataTable()
    Private alTypes As New ArrayList
    Private tokenCounter As Integer
    Private WastedTokens As Integer
    Private strScriptBlock As String
    Private pattern As String = ""
    Private Interval As Integer 'Token Interval
    Private semaphoreFcount As New Semaphore(1, 1)
    Private semaphoreTcount As New Semaphore(1, 1)
    Private semaphoreALTypes As New Semaphore(1, 1)
    Private previousTypeCount As Integer = 0
    Private FCount As Integer
    Private TCount As Integer

#End Region
#Region "Implementation Starts"


    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ' A click during a run is ignored, so the running workers keep their lists.
        If bgw.IsBusy Then Exit Sub

        If cboScriptBlock.Text.Length = 0 Then
            MsgBox("Select Script of the Corpus", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Clears the state of any earlier run before new settings are read.
        alTypes.Clear()
        dtTypeToken.Rows.Clear()
        Interval = Convert.ToInt32(nudInterval.Value)
        previousTypeCount = 0
        tokenCounter = 0
        WastedTokens = 0

        ' The pattern matches any character outside the script's range. The combo is a drop-down
        ' list, so its text is always one of these cases.
        Select Case cboScriptBlock.Text
            Case "Assamese/Bengali"
                pattern = "[^\u0960-\u09FF]"
            Case "Devanagari"
                pattern = "[^\u0900-\u097F]"
            Case "Gurmukhi"
                pattern = "[^\u0A00-\u0A7F]"
            Case "Gujarati" '-GUJARATI
                pattern = "[^\u0A80-\u0AFF]"
            Case "Odia" '-ORIYA
                pattern = "[^\u0B00-\u0B7F]"
            Case "Tamil" '-TAMIL
                pattern = "[^\u0B82-\u0BFA]"
            Case "Telugu" '-TELUGU
                pattern = "[^\u0C00-\u0C7F]"
            Case "Kannada" '-KANNADA
                pattern = "[^\u0C80-\u0CFF]"
            Case "Malayalam" '-MALAYALAM
                pattern = "[^\u0D00-\u0D7F]"
            Case "Persio-Arabic" '-Arabic
                pattern = "[^\u0600-\u06FF]"
            Case "Meetei Mayek" '-CompleteMMBlock
                pattern = "[^\uAAE0-\uAAFF]"
        End Select

        ' These three boxes are hidden and checked in the designer, so all three filters are on in
        ' every run.
        If chkExcluedNumeral.Checked = True Then
            NoNumeral = True
        Else
            NoNumeral = False
        End If
        If chkOnlyScriptBlock.Checked = True Then
            OnlyScriptBlock = True
        Else
            OnlyScriptBlock = False
        End If
        If chkIgnorePunctuations.Checked = True Then
            NoPunc = True
        Else
            NoPunc = False
        End If

        If rbDirectory.Checked = True Then
            Dim FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
            FolderBrowser.ShowNewFolderButton = False
            FolderBrowser.SelectedPath = systemFolderPath
            If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtFile.Text = FolderBrowser.SelectedPath
                systemFolderPath = FolderBrowser.SelectedPath

                ' Text files come first in the list, then XML files.
                txtfilelist = Directory.GetFiles(systemFolderPath, "*.txt", SearchOption.AllDirectories)
                Dim xmlfilelist() As String = Directory.GetFiles(systemFolderPath, "*.xml", SearchOption.AllDirectories)
                Dim totalcount As Integer = txtfilelist.Length + xmlfilelist.Length
                'for restoring the original array elements
                Array.Resize(txtfilelist, totalcount)
                For i As Integer = 0 To xmlfilelist.Length - 1
                    txtfilelist(txtfilelist.Length - xmlfilelist.Length + i) = xmlfilelist(i)
                Next
                ' Both searches found nothing, so there is no work to start.
                If txtfilelist.Length = 0 Then
                    MsgBox("No text or xml file found in the directory", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Else
                MsgBox("Select a Directory")
                Exit Sub
            End If
        Else
            Dim FileBrowser As New OpenFileDialog()
            FileBrowser.Filter = "Text files (*.txt)|*.txt|XML files (*.xml)|*.xml"
            FileBrowser.FilterIndex = 1
            FileBrowser.RestoreDirectory = True
            If FileBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
                systemFolderPath = FileBrowser.FileName
                txtFile.Text = systemFolderPath
                ' Makes the list exactly one element long, so a single file goes only to worker 0.
                ReDim Preserve txtfilelist(0)
                txtfilelist(0) = systemFolderPath
            Else
                MsgBox("Select a File")
                Exit Sub
            End If
        End If
        ' The workers read the fields set above, so they must all be set before this call.
        bgw.RunWorkerAsync()

    End Sub

    Private Sub frmBrasalor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Rows are filled by column index, so this order must match Item(0) to Item(3).
        dtTypeToken.Columns.Add("TokenInterval", GetType(Int32))
        dtTypeToken.Columns.Add("Type", GetType(Int32))
        dtTypeToken.Columns.Add("Difference", GetType(Int32))
        dtTypeToken.Columns.Add("Variation", GetType(Double))
    End Sub

    ''' <summary>
    ''' The combo is shown only while this box is checked.
    ''' </summary>
    Private Sub chkOnlyScriptBlock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlyScriptBlock.CheckedChanged
        If chkOnlyScriptBlock.Checked Then
            cboScriptBlock.Visible = True
        Else
            cboScriptBlock.Visible = False
        End If
    End Sub

    'TEXT FILES THREADS
    'can be called for individual process
    Private Sub ProcessFiles(ByVal startIndex As Integer)
        For i As Integer = startIndex To txtfilelist.Length - 1 Step 100
            ProcessFile(txtfilelist(i))
        Next
    End Sub

    ' function can be called indirectly from the threadpool queueuserworkitem
    Public Sub ProcessFiles(ByVal state As Object)
        Dim args() As Object = CType(state, Object())
        Dim filelist() As String = CType(args(0), String())
        Dim startIndex As Integer = CInt(args(1))

        ' Process every 100th file, starting from startIndex
        ' A file that cannot be opened or read is skipped and not counted in FCount.
        For i As Integer = startIndex To filelist.Length - 1 Step 100
            Try
                ProcessFile(filelist(i))
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        Next

        ' Signal that this thread has completed its work
        Try
            semaphoreTcount.WaitOne()
            ' Lets bgw_DoWork stop polling once every worker has reached this point.
            TCount = TCount - 1
        Finally
            semaphoreTcount.Release()
        End Try
    End Sub

    'ONE FILE

    Public Sub ProcessFile(ByVal fp As String)

        ' The whole file is held in memory as one string.
        Dim objVal As String
        Using objStream As StreamReader = File.OpenText(fp)
            objVal = objStream.ReadToEnd()
        End Using
        objVal = objVal.Trim()

        ' If the file is an XML file, remove unwanted tags
        If fp.ToLower.EndsWith(".xml") Then
            ' Text before the first paragraph tag is dropped, and only the listed tags become
            ' spaces; any other markup is left as text.
            Dim paragraphStart As Integer = objVal.IndexOf("<p>")
            If paragraphStart >= 0 Then
                objVal = objVal.Substring(paragraphStart)
            End If
            objVal = objVal.Replace("</Doc>", " ")
            objVal = objVal.Replace("</body>", " ")
            objVal = objVal.Replace("</p>", " ")
            objVal = objVal.Replace("<p>", " ")
            objVal = objVal.Replace("</text>", " ")
        End If
        ' Collapses every run of whitespace to one space so the split below works on single
        ' spaces.
        objVal = Regex.Replace(objVal, "\s+", " ").Trim()

        If NoNumeral Then
            ' Digits are deleted without a space, so letters on both sides of a number join into
            ' one token.
            objVal = NUMhandler(objVal)
        End If

        If NoPunc Then
            ' A full stop is removed without a space, while the other marks below become spaces.
            objVal = objVal.Replace(".", "").Trim
            objVal = objVal.Replace(",", " ").Trim
            objVal = objVal.Replace("(", " ").Trim
            objVal = objVal.Replace(")", " ").Trim
            objVal = objVal.Replace("+", " ").Trim
            objVal = objVal.Replace("-", " ").Trim
            objVal = objVal.Replace("!", " ").Trim
            objVal = objVal.Replace("?", " ").Trim
            objVal = objVal.Replace("[", " ").Trim
            objVal = objVal.Replace("]", " ").Trim
            objVal = objVal.Replace("{", " ").Trim
            objVal = objVal.Replace("}", " ").Trim
            objVal = objVal.Replace("|", " ").Trim
            objVal = objVal.Replace("<", " ").Trim
            objVal = objVal.Replace(">", " ").Trim
            objVal = objVal.Replace("\", " ").Trim
            objVal = objVal.Replace("/", " ").Trim
            objVal = objVal.Replace("*", " ").Trim

            objVal = Regex.Replace(objVal, Chr(34), " ").Trim 'Chr(34)= " : double cote
            ' Apostrophes are removed only next to a space, so one inside a word stays part of it.
            objVal = Regex.Replace(objVal, "' ", " ").Trim
            objVal = Regex.Replace(objVal, " '", " ").Trim
            objVal = Regex.Replace(objVal, ":", " ").Trim
            objVal = Regex.Replace(objVal, ";", " ").Trim
            objVal = Regex.Replace(objVal, "`", " ").Trim
            objVal = Regex.Replace(objVal, "~", " ").Trim

            ' These dashes are removed only at a word edge, so one joining two parts of a word
            ' stays.
            objVal = Regex.Replace(objVal, "‒ ", " ").Trim 'U+2012 figure dash
            objVal = Regex.Replace(objVal, " ‒", " ").Trim
            objVal = Regex.Replace(objVal, "– ", " ").Trim 'U+2013 en dash
            objVal = Regex.Replace(objVal, " –", " ").Trim
            objVal = Regex.Replace(objVal, "― ", " ").Trim 'U+2015 horizontal bar
            objVal = Regex.Replace(objVal, " ―", " ").Trim
            objVal = Regex.Replace(objVal, "‖", " ").Trim 'U+2016 double vertical line
            objVal = Regex.Replace(objVal, " ‘", " ").Trim 'U+2018 left single quotation mark
            objVal = Regex.Replace(objVal, "‘ ", " ").Trim
            objVal = Regex.Replace(objVal, " ’", " ").Trim 'U+2019 right single quotation mark
            objVal = Regex.Replace(objVal, "’ ", " ").Trim
            objVal = Regex.Replace(objVal, ChrW(&H201C) & " ", " ").Trim 'U+201C left double quotation mark
            objVal = Regex.Replace(objVal, " " & ChrW(&H201C), " ").Trim
            objVal = Regex.Replace(objVal, ChrW(&H201D) & " ", " ").Trim 'U+201D right double quotation mark
            objVal = Regex.Replace(objVal, " " & ChrW(&H201D), " ").Trim

            objVal = objVal.Replace("۔", " ") 'PunctuationMark - Urdu
            objVal = objVal.Replace("،", " ") 'Arabic Comma
            objVal = objVal.Replace("؟", " ") 'Arabic Question Mark
            objVal = objVal.Replace("؛", " ") 'Arabic Semicolon
            objVal = objVal.Replace("।", " ") 'U+0964 devanagari danda
            objVal = objVal.Replace("॥", " ") 'U+0965 devanagari double danda

            'Manipuri full stop chiyet
            objVal = objVal.Replace("꯫", " ")
        End If

        'Exclude token before ending punctuation. for wpm length ex
        objVal = objVal.Replace("..", ".. ")
        'Normalise two-part Malayalam vowel signs
        objVal = objVal.Replace("ൊ", "ൊ") '0D4A(TWO PARTS)- 0D46 0D57 - e+ AULENGTH MARK - malayalam
        objVal = objVal.Replace("ോ", "ോ") '0D4B(TWO PARTS)- 0D47 0D3E - ee + AA - malayalam
        objVal = objVal.Replace("ൌ", "ൗ") '0D4C(TWO PARTS)- 0D46 0D4C - e + AU -malayalam

        Dim tokens() As String = objVal.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim token As String
        Dim re As Regex
        Dim index As Integer

        For index = 0 To tokens.Length - 1
            re = New Regex(pattern)
            token = tokens(index)
            ' Strips any trailing run of these characters (zero width space, ZWNJ, ZWJ, hyphens and
            ' narrow spaces), whatever their order.
            token = token.TrimEnd(ChrW(&H200B), ChrW(&H200C), ChrW(&H200D), ChrW(&H2010), ChrW(&H2011), ChrW(&H2007), ChrW(&H2008), ChrW(&H2009), ChrW(&H200A))


            Try
                ' This one semaphore guards alTypes, tokenCounter, WastedTokens, previousTypeCount
                ' and dtTypeToken together, so all workers take turns through this block.
                semaphoreALTypes.WaitOne()
                ' A token with any character outside the chosen block is counted only in
                ' WastedTokens: the jump skips the type lookup, the token count and the interval row.
                If re.IsMatch(token) Then

                    WastedTokens += 1
                    GoTo dontincrementtoken
                End If

                ' ArrayList.IndexOf compares strings exactly and scans the whole list, so each
                ' token costs time in proportion to the types seen so far.
                Dim findex As Integer = alTypes.IndexOf(token)
                If findex = -1 Then 'not found in alTypes - New Type
                    alTypes.Add(token)
                End If
                tokenCounter += 1
                ' Difference is the new types since the last row, and Variation is that as a
                ' percentage of Interval, e.g. 2500 new types in 100000 tokens gives 2.5.
                If (tokenCounter Mod Interval) = 0 Then ' Wid e.g Interval=100000
                    dtTypeToken.Rows.Add() 'data add row by row
                    dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(0) = tokenCounter
                    dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(1) = alTypes.Count
                    If dtTypeToken.Rows.Count = 1 Then
                        dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(2) = alTypes.Count ''number of new Types
                    Else
                        dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(2) = alTypes.Count - previousTypeCount ''number of new Types
                    End If

                    previousTypeCount = alTypes.Count 'reset previous Type Count - Interval simulation
                    If dtTypeToken.Rows.Count = 1 Then
                        dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(3) = 100 'infinity
                    Else
                        dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(3) = Math.Round((dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(2) / Interval) * 100, 2) 'reduction
                    End If
                End If
dontincrementtoken:
            Finally
                semaphoreALTypes.Release()
            End Try
            ' This check and the status text read the counters outside the lock, so the figures
            ' shown can be slightly stale.
            If (tokenCounter Mod Interval) = 0 Then
                SetLabelText_ThreadSafe(lblStatus, "Tokens counted: " + tokenCounter.ToString + "   |   " + vbCrLf + "Types Counted: " + alTypes.Count.ToString + "   |   " + vbCrLf + "Files Completed: " & FCount & "/" & txtfilelist.Count)
            End If
        Next

        ' Have completed file processing
        Try
            ' Counts files done for the status text only.
            semaphoreFcount.WaitOne()
            FCount = FCount + 1
        Finally
            semaphoreFcount.Release()
        End Try
    End Sub

    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        ' This limit applies to the whole process's thread pool.
        ThreadPool.SetMaxThreads(100, 100) 'or more threads according to system capacity

        tokenCounter = 0
        TCount = 0
        FCount = 0

        'different logic for multithreading
        For j As Integer = 0 To 99
            'jth thread
            ThreadPool.QueueUserWorkItem(AddressOf ProcessFiles, New Object() {txtfilelist, j}) ' QUEUE jth THREAD

            ' A fast worker may decrement TCount before this increment, so it can dip below zero
            ' in between; only its value after all 100 increments is polled.
            semaphoreTcount.WaitOne()
            TCount += 1
            semaphoreTcount.Release()
        Next
        ' Spins one core until every worker has decremented TCount.
        Do While Thread.VolatileRead(TCount) > 0
        Loop

        ' Final row for the tokens after the last full interval; its Variation divides by the
        ' tokens since the previous row, e.g. 250000 tokens with Interval 100000 divides by 50000.
        ' There is no such row when the last interval row already holds every token.
        If dtTypeToken.Rows.Count = 0 OrElse tokenCounter Mod Interval <> 0 Then
            dtTypeToken.Rows.Add()
            dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(0) = tokenCounter
            dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(1) = alTypes.Count

            If dtTypeToken.Rows.Count = 1 Then
                dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(2) = alTypes.Count ''number of new Types
            Else
                dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(2) = alTypes.Count - previousTypeCount ''number of new Types
            End If

            previousTypeCount = alTypes.Count 'reset previous Type Count - Interval simulation
            If dtTypeToken.Rows.Count = 1 Then
                dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(3) = 100 'infinity
            Else
                dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(3) = Math.Round(((dtTypeToken.Rows(dtTypeToken.Rows.Count - 1).Item(2)) / (tokenCounter - dtTypeToken.Rows(dtTypeToken.Rows.Count - 2).Item(0))) * 100, 2) 'reduction

            End If
        End If
        ' The text must end with "Completed" here and nowhere else, since lblStatus_TextChanged
        ' binds the grid on that ending.
        SetLabelText_ThreadSafe(lblStatus, "Tokens counted: " + tokenCounter.ToString + vbCrLf + "Types Counted: " + alTypes.Count.ToString + vbCrLf + "Files Completed: " & FCount & "/" & txtfilelist.Count & vbCrLf & "Completed")
    End Sub

    ''' <summary>
    ''' Removes the digits of each listed script and ASCII digits from the whole text before it is
    ''' split.
    ''' </summary>
    Private Function NUMhandler(ByVal txtFile As String)
        'Numbers In All Indian Laguages
        'Katapayadi code - ignored

        txtFile = txtFile.Replace("೧", "") 'kannada
        txtFile = txtFile.Replace("೨", "") 'kannada
        txtFile = txtFile.Replace("೩", "") 'kannada
        txtFile = txtFile.Replace("೪", "") 'kannada
        txtFile = txtFile.Replace("೫", "") 'kannada
        txtFile = txtFile.Replace("೬", "") 'kannada
        txtFile = txtFile.Replace("೭", "") 'kannada
        txtFile = txtFile.Replace("೮", "") 'kannada
        txtFile = txtFile.Replace("೯", "") 'kannada
        txtFile = txtFile.Replace("೦", "") 'kannada

        txtFile = txtFile.Replace("൧", "") 'malayalam
        txtFile = txtFile.Replace("൨", "") 'malayalam
        txtFile = txtFile.Replace("൩", "") 'malayalam
        txtFile = txtFile.Replace("൪", "") 'malayalam
        txtFile = txtFile.Replace("൫", "") 'malayalam
        txtFile = txtFile.Replace("൬", "") 'malayalam
        txtFile = txtFile.Replace("൭", "") 'malayalam
        txtFile = txtFile.Replace("൮", "") 'malayalam
        txtFile = txtFile.Replace("൯", "") 'malayalam
        txtFile = txtFile.Replace("൦", "") 'malayalam

        txtFile = txtFile.Replace("১", "") 'assamese bengali
        txtFile = txtFile.Replace("২", "") 'assamese bengali
        txtFile = txtFile.Replace("৩", "") 'assamese bengali
        txtFile = txtFile.Replace("৪", "") 'assamese bengali
        txtFile = txtFile.Replace("৫", "") 'assamese bengali
        txtFile = txtFile.Replace("৬", "") 'assamese bengali
        txtFile = txtFile.Replace("৭", "") 'assamese bengali
        txtFile = txtFile.Replace("৮", "") 'assamese bengali
        txtFile = txtFile.Replace("৯", "") 'assamese bengali
        txtFile = txtFile.Replace("০", "") 'assamese bengali

        txtFile = txtFile.Replace("१", "") 'devanagari
        txtFile = txtFile.Replace("२", "") 'devanagari
        txtFile = txtFile.Replace("३", "") 'devanagari
        txtFile = txtFile.Replace("४", "") 'devanagari
        txtFile = txtFile.Replace("५", "") 'devanagari
        txtFile = txtFile.Replace("६", "") 'devanagari
        txtFile = txtFile.Replace("७", "") 'devanagari
        txtFile = txtFile.Replace("८", "") 'devanagari
        txtFile = txtFile.Replace("९", "") 'devanagari
        txtFile = txtFile.Replace("०", "") 'devanagari

        txtFile = txtFile.Replace("૧", "") 'gujarati
        txtFile = txtFile.Replace("૨", "") 'gujarati
        txtFile = txtFile.Replace("૩", "") 'gujarati
        txtFile = txtFile.Replace("૪", "") 'gujarati
        txtFile = txtFile.Replace("૫", "") 'gujarati
        txtFile = txtFile.Replace("૬", "") 'gujarati
        txtFile = txtFile.Replace("૭", "") 'gujarati
        txtFile = txtFile.Replace("૮", "") 'gujarati
        txtFile = txtFile.Replace("૯", "") 'gujarati
        txtFile = txtFile.Replace("૦", "") 'gujarati

        txtFile = txtFile.Replace("੧", "") 'gurmukhi
        txtFile = txtFile.Replace("੨", "") 'gurmukhi
        txtFile = txtFile.Replace("੩", "") 'gurmukhi
        txtFile = txtFile.Replace("੪", "") 'gurmukhi
        txtFile = txtFile.Replace("੫", "") 'gurmukhi
        txtFile = txtFile.Replace("੬", "") 'gurmukhi
        txtFile = txtFile.Replace("੭", "") 'gurmukhi
        txtFile = txtFile.Replace("੮", "") 'gurmukhi
        txtFile = txtFile.Replace("੯", "") 'gurmukhi
        txtFile = txtFile.Replace("੦", "") 'gurmukhi

        txtFile = txtFile.Replace("꯱", "") 'meetei mayek
        txtFile = txtFile.Replace("꯲", "") 'meetei mayek
        txtFile = txtFile.Replace("꯳", "") 'meetei mayek
        txtFile = txtFile.Replace("꯴", "") 'meetei mayek
        txtFile = txtFile.Replace("꯵", "") 'meetei mayek
        txtFile = txtFile.Replace("꯶", "") 'meetei mayek
        txtFile = txtFile.Replace("꯷", "") 'meetei mayek
        txtFile = txtFile.Replace("꯸", "") 'meetei mayek
        txtFile = txtFile.Replace("꯹", "") 'meetei mayek
        txtFile = txtFile.Replace("꯰", "") 'meetei mayek

        txtFile = txtFile.Replace("୧", "") 'odia
        txtFile = txtFile.Replace("୨", "") 'odia
        txtFile = txtFile.Replace("୩", "") 'odia
        txtFile = txtFile.Replace("୪", "") 'odia
        txtFile = txtFile.Replace("୫", "") 'odia
        txtFile = txtFile.Replace("୬", "") 'odia
        txtFile = txtFile.Replace("୭", "") 'odia
        txtFile = txtFile.Replace("୮", "") 'odia
        txtFile = txtFile.Replace("୯", "") 'odia
        txtFile = txtFile.Replace("୦", "") 'odia

        txtFile = txtFile.Replace("௧", "") 'tamil
        txtFile = txtFile.Replace("௨", "") 'tamil
        txtFile = txtFile.Replace("௩", "") 'tamil
        txtFile = txtFile.Replace("௪", "") 'tamil
        txtFile = txtFile.Replace("௫", "") 'tamil
        txtFile = txtFile.Replace("௬", "") 'tamil
        txtFile = txtFile.Replace("௭", "") 'tamil
        txtFile = txtFile.Replace("௮", "") 'tamil
        txtFile = txtFile.Replace("௯", "") 'tamil
        txtFile = txtFile.Replace("௦", "") 'tamil

        txtFile = txtFile.Replace("౧", "") 'telugu
        txtFile = txtFile.Replace("౨", "") 'telugu
        txtFile = txtFile.Replace("౩", "") 'telugu
        txtFile = txtFile.Replace("౪", "") 'telugu
        txtFile = txtFile.Replace("౫", "") 'telugu
        txtFile = txtFile.Replace("౬", "") 'telugu
        txtFile = txtFile.Replace("౭", "") 'telugu
        txtFile = txtFile.Replace("౮", "") 'telugu
        txtFile = txtFile.Replace("౯", "") 'telugu
        txtFile = txtFile.Replace("౦", "") 'telugu


        '----------------------------------------------------------
        txtFile = txtFile.Replace("1", "")
        txtFile = txtFile.Replace("2", "")
        txtFile = txtFile.Replace("3", "")
        txtFile = txtFile.Replace("4", "")
        txtFile = txtFile.Replace("5", "")
        txtFile = txtFile.Replace("6", "")
        txtFile = txtFile.Replace("7", "")
        txtFile = txtFile.Replace("8", "")
        txtFile = txtFile.Replace("9", "")
        txtFile = txtFile.Replace("0", "")
        Return txtFile
    End Function

    Private Sub chkIgnorePunctuations_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIgnorePunctuations.CheckedChanged

    End Sub
    Public Delegate Sub SetLabelText_Delegate(ByVal Label As Label, ByVal text As String)
    ''' <summary>
    ''' Invoke waits for the UI thread, so the worker blocks until the label is set; any failure to
    ''' set it is ignored.
    ''' </summary>
    Private Sub SetLabelText_ThreadSafe(ByVal Label As Label, ByVal [text] As String)
        Try
            ' InvokeRequired required compares the thread ID of the
            ' calling thread to the thread ID of the creating thread.
            ' If these threads are different, it returns true.
            If Label.InvokeRequired Then
                Dim d As New SetLabelText_Delegate(AddressOf SetLabelText_ThreadSafe)
                Me.Invoke(d, New Object() {Label, [text]})

            Else
                Label.Text = [text]
            End If
        Catch
        End Try
    End Sub

    Private Sub lblStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.Click

    End Sub

    ''' <summary>
    ''' The grid is bound to a copy of the table after the final status text, so it never shows a
    ''' half-filled table and the workers of a later run never change a bound table.
    ''' </summary>
    Private Sub lblStatus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.TextChanged
        If lblStatus.Text.EndsWith("Completed") Then
            dgv.DataSource = dtTypeToken.Copy()
        End If
    End Sub
#End Region

End Class
