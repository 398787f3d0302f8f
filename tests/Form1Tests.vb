Imports System.Reflection
Imports System.Text
Imports Plum.SLP.Converter

''' <summary>
''' Answers, one by one, the windows that open over those already open, as a user would: a timer
''' finds each new window while its ShowDialog waits and hands it to the next reply.
''' </summary>
Friend Class Replies
    Implements IDisposable
    ''' <summary>
    ''' Windows already answered, in the order they were found. The count of this list picks the
    ''' next answer, and Click returns the list so a test can count the windows a button opened.
    ''' </summary>
    Public ReadOnly Seen As New List(Of Form)
    ''' <summary>
    ''' A WinForms timer ticks through the message loop on the UI thread, so it keeps firing while a
    ''' modal ShowDialog is pumping messages.
    ''' </summary>
    Private ReadOnly Ticker As New Timer With {.Interval = 100}

    Public Sub New(ByVal ParamArray answers() As Action(Of Form))
        ' Snapshot of the forms open at construction. The main window and anything opened earlier
        ' are never treated as new.
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        AddHandler Ticker.Tick,
            Sub()
                ' Takes the first visible form that is neither in the snapshot nor already
                ' answered. If none has appeared yet, the next tick tries again.
                Dim window As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(
                    Function(f) f.Visible AndAlso Not before.Contains(f) AndAlso Not Seen.Contains(f))
                ' Once every answer has been used, later windows are left alone, so a test that
                ' passes too few answers waits on the extra window.
                If window Is Nothing OrElse Seen.Count = answers.Length Then Return
                ' The window is added before its answer runs. That makes Seen.Count - 1 its
                ' answer's index: the second window gets answers(1). It also keeps a nested modal
                ' opened by that answer from being matched twice.
                Seen.Add(window)
                answers(Seen.Count - 1)(window)
            End Sub
        Ticker.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer keeps windows opened later in the test from being answered.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' xUnit builds a new instance for each test, so every test gets its own temporary folder and its
''' own Form1, and Dispose removes both.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly Output As String = Path.Combine(Folder, "out.txt")
    Private ReadOnly Main As New Form1

    ''' <summary>
    ''' These need the dialog to set CancelButton or AcceptButton; otherwise CType yields Nothing
    ''' and PerformClick throws.
    ''' </summary>
    Private Shared ReadOnly Cancel As Action(Of Form) = Sub(d) CType(d.CancelButton, Button).PerformClick()
    Private Shared ReadOnly OK As Action(Of Form) = Sub(d) CType(d.AcceptButton, Button).PerformClick()

    ''' <summary>
    ''' Shown before any Replies exists, so the main window is always in the snapshot and never
    ''' answered.
    ''' </summary>
    Public Sub New()
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    ' A file dialog's reply: types the path into its file-name box, then presses Open or Save,
    ' or else Cancel.
    Private Shared Function Choose(ByVal file As String, Optional ByVal press As Action(Of Form) = Nothing) As Action(Of Form)
        Return Sub(d)
                   ' Searches only the dialog's top-level controls and takes one whose type is
                   ' exactly ComboBox, not a subclass, with an editable DropDown style.
                   d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   If press Is Nothing Then OK(d) Else press(d)
               End Sub
    End Function

    ' Writes a source file in which "|" stands for the delimiter byte 253 of the users' files.
    Private Function Source(ByVal ParamArray lines() As String) As String
        ' Always the same name, so a second call in one test overwrites the first source.
        Dim file As String = Path.Combine(Folder, "source.dat")
        ' Code page 28591 writes each character below 256 as the one byte of that value, so
        ' ChrW(253) lands on disk as byte 253.
        System.IO.File.WriteAllLines(file, lines.Select(Function(l) l.Replace("|", ChrW(253))), Encoding.GetEncoding(28591))
        Return file
    End Function

    ' Clicks a button of the main window and answers the windows it opens; returns those seen.
    Private Shared Function Click(ByVal button As Button, ByVal ParamArray answers() As Action(Of Form)) As List(Of Form)
        ' Created before the click, so its snapshot predates every window the click opens.
        ' PerformClick returns only after those modal windows close, and the Using then stops the
        ' timer.
        Using replies As New Replies(answers)
            button.PerformClick()
            Return replies.Seen
        End Using
    End Function

    ' Converts one line through the form's own ProcessLine, with only the given columns ticked.
    Private Function Row(ByVal line As String, ByVal ParamArray ticked() As CheckBox) As String
        ' Only these five boxes are reset. Other ticks, such as the descriptions or sales mode,
        ' carry over between calls within a test.
        For Each column As CheckBox In {Main.chkPlu_No, Main.chkUnitPrice, Main.chkTare, Main.chkShelfLife, Main.chkPosCode}
            column.Checked = False
        Next
        For Each column As CheckBox In ticked
            column.Checked = True
        Next
        ' The private ProcessLine is reached by reflection, and its Object result is converted to
        ' String on return.
        Return GetType(Form1).GetMethod("ProcessLine", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {line.Replace("|", ChrW(253))})
    End Function

    <Fact>
    Public Sub Start_OpensTheMainWindowWithItsIcon()
        Dim window As Form = Nothing
        Using New Replies(Sub(f)
                              window = f
                              f.Close()
                          End Sub)
            ' Runs the program's entry point with no arguments. It returns only after the reply
            ' closes the window it opened.
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        End Using
        Assert.IsType(Of Form1)(window)
        Assert.Equal("Plum to SLP Converter", window.Text)
        Assert.Equal(16, window.Icon.Width)
    End Sub

    <Fact>
    Public Sub About_ShowsTitleAndVersion_AndOKClosesIt()
        Dim about As AboutBox1 = Nothing
        Dim shown As String = ""
        Using New Replies(Sub(f)
                              about = f
                              shown = about.LabelTitle.Text & " " & about.LabelVersion.Text
                              OK(f)
                          End Sub)
            Main.AboutToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("PlumSLPConverter Version 1.0.0.0", shown)
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub Browse_AnExistingFileEnablesTheOptions_AndCancelClearsThePathAndDisablesThem()
        Dim file As String = Source("UPR1")
        Click(Main.Button1, Choose(file))
        Assert.Equal(file, Main.TextBox1.Text)
        Assert.True(Main.Panel1.Enabled)
        Click(Main.Button1, Cancel)
        Assert.Equal("", Main.TextBox1.Text)
        Assert.False(Main.Panel1.Enabled)
    End Sub

    <Fact>
    Public Sub Options_TickingAColumnEnablesItsBox()
        Click(Main.Button1, Choose(Source("UPR1")))
        Main.chkDesc1.Checked = True
        Assert.True(Main.chkFont1.Checked)
        Assert.True(Main.cboFont1.Enabled)
        Main.chkDesc1.Checked = False
        Assert.False(Main.cboFont1.Enabled)
        ' Index 3 is the item the assertion below reads as "PLUM".
        Main.cboSalesMode.SelectedIndex = 3
        Main.chkSalesMode.Checked = True
        Assert.True(Main.cboSalesMode.Enabled)
        Assert.Equal("PLUM", Main.cboSalesMode.Text)
        Main.chkCoupon.Checked = True
        Assert.True(Main.numCoupon.Enabled)
    End Sub

    <Fact>
    Public Sub Convert_WritesTheHeaderAndARowForEachUprLine()
        ' The middle line has no UPR tag and yields no row. WTA5 becomes tare "50", and the second
        ' row, lacking WTA, gets "0".
        Click(Main.Button1, Choose(Source("PNO101|UPR250|WTA5|SLI3|UPC2001", "HEADER LINE", "PNO102|UPR399|SLI7|UPC2002")))
        ' Two windows: the save dialog, then one more answered with OK.
        Assert.Equal(2, Click(Main.Button2, Choose(Output), OK).Count)
        ' The tare gets a "0" appended; a missing one is written as "0".
        Assert.Equal({"Cmd" & vbTab & "Plu_No" & vbTab & "UnitPrice" & vbTab & "Tare" & vbTab & "ShelfLife" & vbTab & "PosCode",
                      "A" & vbTab & "101" & vbTab & "250" & vbTab & "50" & vbTab & "3" & vbTab & "2001",
                      "A" & vbTab & "102" & vbTab & "399" & vbTab & "0" & vbTab & "7" & vbTab & "2002"},
                     System.IO.File.ReadAllLines(Output))
    End Sub

    <Fact>
    Public Sub Convert_CancelledSaveWritesNothing()
        Click(Main.Button1, Choose(Source("PNO1|UPR2")))
        ' Cancelling the save leaves only that dialog seen, and no output file.
        Assert.Equal(1, Click(Main.Button2, Choose(Output, Cancel), OK).Count)
        Assert.False(System.IO.File.Exists(Output))
    End Sub

    <Fact>
    Public Sub SalesModeAndForcedTare_ComeFromTheSourceInPlumMode_ElseFromTheChosenItem()
        ' With the default items, the tags decide: UMEFP gives 1 and UMEBY gives 0, while FTAY
        ' gives 1 and a missing FTA gives 2.
        Assert.Equal("A" & vbTab & "1" & vbTab & "1", Row("UMEFP|FTAY|UPR1", Main.chkSalesMode, Main.chkForcedTare))
        Assert.Equal("A" & vbTab & "0" & vbTab & "2", Row("UMEBY|UPR1", Main.chkSalesMode, Main.chkForcedTare))
        Main.cboSalesMode.SelectedIndex = 3
        Main.cboForcedTare.SelectedIndex = 1
        ' After items are chosen, the same line gives 2 and 0, so its tags no longer decide.
        Assert.Equal("A" & vbTab & "2" & vbTab & "0", Row("UMEFP|FTAY|UPR1", Main.chkSalesMode, Main.chkForcedTare))
    End Sub

    <Fact>
    Public Sub Descriptions_FontSizeMapsToItsCode_AndAnEmptyDescriptionKeepsItsTwoColumnsEmpty()
        ' A size missing from the map, such as "9", gets no code and no font column. For example,
        ' "7" puts a tab and "2" before the text.
        Dim codes As New Dictionary(Of String, String) From {{"7", "2"}, {"6", "E"}, {"5", "I"}, {"4", "H"}, {"3", "1"}, {"2", "0"}, {"1", "G"}, {"9", ""}}
        For Each size As String In codes.Keys
            Main.cboFont1.Text = size
            Main.cboFont4.Text = size
            Dim font As String = If(codes(size) = "", "", vbTab & codes(size))
            ' DN2 holds only a space and DN3 is absent. Each still yields two empty columns, its
            ' font and its text, so every ticked description keeps its place.
            Assert.Equal("A" & font & vbTab & "Apple" & vbTab & vbTab & vbTab & vbTab & font & vbTab & "Pie",
                         Row("UPR1|DN1Apple|DN2 |DN4Pie", Main.chkDesc1, Main.chkDesc2, Main.chkDesc3, Main.chkDesc4))
        Next
    End Sub

    <Fact>
    Public Sub Tags_AreMatchedIgnoringCase()
        ' Lower- and mixed-case tags still match.
        Assert.Equal("A" & vbTab & "101" & vbTab & "250", Row("pno101|Upr250", Main.chkPlu_No, Main.chkUnitPrice))
    End Sub

    <Fact>
    Public Sub Fields_AreSplitOnTheDelimiterCodeInTextBox2()
        Main.TextBox2.Text = "59"
        ' With "59" in TextBox2, the line splits on ";", as the output shows. Byte 253 stays
        ' inside the price field, giving "5" & ChrW(253) & "SLI9".
        Assert.Equal("A" & vbTab & "7" & vbTab & "5" & ChrW(253) & "SLI9", Row("PNO7;UPR5|SLI9", Main.chkPlu_No, Main.chkUnitPrice))
    End Sub
End Class
