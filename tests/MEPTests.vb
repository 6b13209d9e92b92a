Imports System.Collections
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports MEP1
Imports Microsoft.VisualBasic.CompilerServices
Imports Xunit

' The module arrays and forms are shared by the whole run, as in the program.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The sample variables that main hands from getformdata or getfiledata to calculateMEP and the
''' writers.
''' </summary>
Friend Class Sample
    ''' <summary>
    ''' Sample fields that main passes by reference, so getformdata and getfiledata can fill them
    ''' and calculateMEP and the writers can read them.
    ''' </summary>
    Public Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, gravity, gammas, gammaw, energyslope As Single
    ''' <summary>
    ''' Each array has 21 elements, indexed 0 to 20, and holds one entry per size bin; a bin's index
    ''' is one less than the number in its form label, so bed(4) belongs with lab_bed5.
    ''' </summary>
    Public sus(20), bed(20) As Single
    Public title As String
    Public sampletime As Long
    Public sampledate As Date
    Public binschanged As Integer

    ''' <summary>
    ''' The module totals sumtotal and sandsumtotal are reset to zero first, so each call starts
    ''' from zero even though module state is shared across the run;
    ''' FormModeComputesTheSampleAndWritesReportAndSummary reads sumtotal after the call.
    ''' </summary>
    Function Calculate(minpercent As Double) As Object
        sumtotal = 0 : sandsumtotal = 0
        Return calculations.calculateMEP(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus, bed, gravity, gammas, gammaw, minpercent)
    End Function

    ''' <summary>
    ''' Returns getfiledata's code: 98 for a record it rejects and 99 when no further ### record
    ''' comes before the end of the file.
    ''' </summary>
    Function ReadFile(filenum As Integer) As Object
        Return getfiledata(filenum, Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus, bed, gravity, gammas, gammaw, title, sampletime, sampledate, energyslope, binschanged)
    End Function

    ''' <summary>
    ''' Both writers are given the same code that Calculate returned, so the report and the summary
    ''' describe the same outcome.
    ''' </summary>
    Sub Write(reportnum As Integer, summarynum As Integer, code As Object)
        outfile(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus, bed, gravity, gammas, gammaw, reportnum, title, sampledate, sampletime, energyslope, 0, code)
        outsummary(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus, bed, gravity, gammas, gammaw, summarynum, title, sampledate, sampletime, energyslope, 0, code, binschanged)
    End Sub
End Class

Public Class MEPTests
    ''' <summary>
    ''' A copy of di is taken when the class is first used, so every test starts from the same
    ''' values even when an earlier test has rewritten entries such as di(4) and di(5).
    ''' </summary>
    Private Shared ReadOnly defaultdi As Double() = CType(di.Clone(), Double())
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own three temporary files.
    ''' </summary>
    Private ReadOnly report As String = Path.GetTempFileName(), summary As String = Path.GetTempFileName(), errors As String = Path.GetTempFileName()

    ''' <summary>
    ''' This runs before every test and puts the shared module state back: a fresh input form, 10
    ''' bins, the original di, and 21 zeroed low and high bin bounds.
    ''' </summary>
    Public Sub New()
        ddatainput = New DataInput
        numbins = 10
        di = CType(defaultdi.Clone(), Double())
        ReDim LOWBINBOUND(20) : ReDim HIGHBINBOUND(20)
    End Sub

    ''' <summary>
    ''' VB keeps open file numbers per thread and per calling assembly, and the program's writers
    ''' print on its own table, so the test's files are opened in that table, as main opens them.
    ''' </summary>
    Private Shared Sub Open(filenum As Integer, name As String, mode As OpenMode)
        ' The reflection gets this thread's ProjectData and its table of per-assembly data, then
        ' maps the test assembly to the program's entry; FileOpen then records the file number
        ' where outfile and the other writers look for it, and without this they would not find
        ' the number open.
        Dim project = GetType(ProjectData).GetMethod("GetProjectData", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        Dim table = CType(project.GetType().GetField("m_AssemblyData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(project), Hashtable)
        table(GetType(MEPTests).Assembly) = project.GetType().GetMethod("GetAssemblyData", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(project, {GetType(Module1).Assembly})
        FileOpen(filenum, name, mode)
    End Sub

    ''' <summary>Clicks the sample-data button, types what it leaves empty and reads the form as main does.</summary>
    Private Shared Function FormSample() As Sample
        ' The form is shown because PerformClick only raises Click on a control that can be
        ' selected; it is hidden again once the sample values are in.
        ddatainput.Show()
        ddatainput.Button3.PerformClick()
        ddatainput.Hide()
        ddatainput.txt_title.Text = "Test River"
        ddatainput.txt_sampledate.Text = "1/2/2000"
        ddatainput.txt_sampletime.Text = "1200"
        ddatainput.txt_energyslope.Text = "0.001"
        Dim s As New Sample
        getformdata(s.Q, s.Vavg, s.h, s.W, s.T, s.dn, s.Cs, s.d65, s.d35, s.ds, s.sus, s.bed, s.gravity, s.gammas, s.gammaw, s.title, s.sampletime, s.sampledate, s.energyslope)
        s.binschanged = 1
        Return s
    End Function

    ''' <summary>Computes the sample with minimum % 1 and writes its report and summary.</summary>
    Private Function Run(s As Sample) As Object
        ' A minimum percent of 1 matches the setting that returns code 0 in
        ' CalculateMEPReturnsItsErrorCodes.
        Dim code = s.Calculate(1)
        Open(1, report, OpenMode.Output) : Open(5, summary, OpenMode.Output)
        s.Write(1, 5, code)
        ' Calling FileClose without arguments closes every open file, which flushes the report and
        ' summary before the test reads them.
        FileClose()
        Return code
    End Function

    <Fact>
    Public Sub SampleDataButtonFillsTheForm()
        FormSample()
        ' These are the sample button's values for Q, the third bed bin and the first suspended
        ' bin.
        Assert.Equal({"138", "49", "48"}, {ddatainput.txt_Q.Text, ddatainput.txt_bed3.Text, ddatainput.txt_sus1.Text})
    End Sub

    <Fact>
    Public Sub FormModeComputesTheSampleAndWritesReportAndSummary()
        edittextdatainput()
        For Each c As Control In ddatainput.Controls
            ' After edittextdatainput, no control may still show a default designer name such as
            ' TextBox3 or RichTextBox1.
            Assert.DoesNotMatch("^(Rich)?TextBox\d", c.Text)
        Next
        Assert.Equal(0, Run(FormSample()))
        ' The range allows for Single rounding; the report prints the same total as 117.04.
        Assert.InRange(sumtotal, 117.0, 117.1)
        Dim text = File.ReadAllText(report)
        Assert.Contains("Test River", text)
        Assert.Matches("TOTAL +117\.04", text)
        Assert.Contains("Test River," & CStr(#1/2/2000#) & ",138,100,", File.ReadAllText(summary))
        ' The two computed loads must appear side by side in the summary, in this order.
        Assert.Contains("," & CStr(computedload(2)) & "," & CStr(computedload(3)) & ",", File.ReadAllText(summary))
    End Sub

    <Fact>
    Public Sub AlternativeSizesDoneSetsTheBinsAndTheSampleComputes()
        ' The timer is started before but_altsizes is clicked, so its Tick can fill the
        ' alternative-size form and press its Button1 while that click is still being handled; it
        ' stops itself, so it acts only once.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   aaltsize.txt_size0_low.Text = "0.002"
                                   aaltsize.txt_size0_high.Text = "0.0625"
                                   aaltsize.txt_size1_high.Text = "0.125"
                                   aaltsize.txt_size2_high.Text = "0.25"
                                   aaltsize.txt_size3_high.Text = "0.5"
                                   aaltsize.txt_size4_high.Text = "2"
                                   aaltsize.Button1.PerformClick()
                               End Sub
        ddatainput.Show()
        timer.Start()
        ddatainput.but_altsizes.PerformClick()
        Assert.False(aaltsize.Visible)
        Assert.True(ddatainput.Enabled)
        Assert.Equal({"0.5 - 2", ""}, {ddatainput.lab_bed5.Text, ddatainput.lab_trans6.Text})
        ' The value is the geometric mean of the bin's bounds divided by 1000 and by 0.3048:
        ' sqrt(0.5*2) = 1, so di(4) is about 0.0032808, checked to 6 decimals.
        Assert.Equal(Math.Sqrt(0.5 * 2) / 1000 / 0.3048, di(4), 6)
        ' With five bins set, index 4 holds 0.5 to 2, and di(5), the first unused bin, is -1.
        Assert.Equal(New Double() {0.5, 2, -1}, {LOWBINBOUND(4), HIGHBINBOUND(4), di(5)})

        Dim s = FormSample()
        ' The sample button's bed percentages are rewritten here; the fifth bin becomes 13, and
        ' entries 5, 7 and 8 are set to zero.
        s.bed(4) = 13 : s.bed(5) = 0 : s.bed(7) = 0 : s.bed(8) = 0
        Assert.Equal(0, Run(s))
        Dim text = File.ReadAllText(report)
        ' Exactly five report lines must consist of -9999 alone.
        Assert.Equal(5, Regex.Matches(text, "^-9999 *\r?$", RegexOptions.Multiline).Count)
        Assert.Matches("TOTAL +\d", text)
        ' In the summary, the fifth bin's label is followed by the unused sixth bin, printed as "0
        ' - 0".
        Assert.Contains("0.5 - 2,0 - 0,", File.ReadAllText(summary))
        Assert.Contains("Test River,", File.ReadAllText(summary))
    End Sub

    ''' <summary>Runs main as a user does in file mode, answering each dialog as it opens.</summary>
    Private Shared Sub RunFileMode(input As String, output As String)
        ' Every 100 ms the last visible form is answered: Fform1 gets the input-file option and
        ' its Button1, a dialog with an Open or Save button gets the input or output path typed
        ' into its editable combo box, and a message box is closed.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Visible)
                                   Dim ok = f?.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Open" OrElse b.Text = "Save")
                                   If f Is Fform1 Then
                                       Fform1.opt_infile.Checked = True
                                       Fform1.Button1.PerformClick()
                                   ElseIf ok IsNot Nothing Then
                                       f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = If(ok.Text = "Open", input, output)
                                       ok.PerformClick()
                                   ElseIf f?.GetType().Name = "MessageBoxForm" Then
                                       f.Close()
                                   End If
                               End Sub
        timer.Start()
        ' The Finally block stops the timer even when main throws, so it cannot answer dialogs in
        ' a later test.
        Try
            main()
        Finally
            timer.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub FileModeReadsTheSamplesAndWritesResultsAndErrors()
        ' {0} is the depth h, {1} the temperature, {2} the suspended percentages past the fifth bin and {3} the bed ones from the fifth.
        Dim record = ",1/2/2000,1200,0.001,32.17,62.4,165,138,1.62,{0},73,{1},0.3,100,0.273,0.182,1.2,48,11,38,3,0,{2}1,11,49,26,{3}"
        ' A randomly named directory keeps out.txt and the .sum and .err files that main writes
        ' beside it apart from other runs.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' Each *** line is followed by a bin count and low/high bound pairs, then by ### sample
        ' records: the first group has 5 bins, the second 10.
        File.WriteAllLines(Path.Combine(dir, "in.csv"), {"river samples", "***", "5,0.002,0.0625,0.0625,0.125,0.125,0.25,0.25,0.5,0.5,2",
                           "###,Good" & String.Format(record, 1.2, 75.2, "", 13), "###,Cold" & String.Format(record, 1.2, 20, "", 13),
                           "***", "10,0.001,0.0625,0.0625,0.125,0.125,0.25,0.25,0.5,0.5,1,1,2,2,4,4,8,8,16,16,32",
                           "###,Shallow one" & String.Format(record, 0.05, 75.2, "0,0,0,0,0,", "8,2,0,1,2,0"), "###,Shallow two" & String.Format(record, 0.05, 75.2, "0,0,0,0,0,", "8,2,0,1,2,0")})
        Dim output = Path.Combine(dir, "out.txt")
        RunFileMode(Path.Combine(dir, "in.csv"), output)
        ' The last group read sets the module state, so bin index 9 ends up with bounds 16 to 32.
        Assert.Equal(New Single() {10, 16, 32}, {numbins, LOWBINBOUND(9), HIGHBINBOUND(9)})
        ' sqrt(16*32) is about 22.627, which gives di(9) of about 0.074237.
        Assert.Equal(Math.Sqrt(16 * 32) / 1000 / 0.3048, di(9), 6)
        Dim failed = {"Cold," & CStr(#1/2/2000#) & ", ERRORCODE:3,TEMPERATURE NOT BETWEEN 32 and 80 DEGREES F",
                      "Shallow one," & CStr(#1/2/2000#) & ", ERRORCODE:1111,CALCULATED TOTAL LOAD UNREALISTIC",
                      "Shallow two," & CStr(#1/2/2000#) & ", ERRORCODE:1111,CALCULATED TOTAL LOAD UNREALISTIC"}
        ' Good's results come first, then the three error lines in input order; Cold fails at 20
        ' degrees and both shallow samples, with h 0.05, fail with code 1111.
        Assert.Matches("(?s)Good.*TOTAL.*" & failed(0) & ".*Shallow one,.*ERRORCODE:1111.*Shallow two,.*ERRORCODE:1111", File.ReadAllText(output))
        Assert.Matches("(?s)0.5 - 2,,\(tons/day\),\(>0.0625mm\)\(tons/day\).*Good," & CStr(#1/2/2000#) & ",138,", File.ReadAllText(output & ".sum"))
        ' The .err file must hold exactly the three failed samples, one line each.
        Assert.Equal(failed, File.ReadAllLines(output & ".err"))
    End Sub

    <Fact>
    Public Sub CalculateMEPReturnsItsErrorCodes()
        ' Each call builds a fresh form sample, applies one change and returns calculateMEP's
        ' code.
        Dim code = Function(change As Action(Of Sample), minpercent As Double)
                       Dim s = FormSample()
                       change(s)
                       Return s.Calculate(minpercent)
                   End Function
        ' The temperature limits are inclusive: 31.9 and 80.1 give 3, while 80 gives 0.
        Assert.Equal(3, code(Sub(s) s.T = 31.9, 1))
        Assert.Equal(3, code(Sub(s) s.T = 80.1, 1))
        Assert.Equal(0, code(Sub(s) s.T = 80, 1))
        ' A d65 of 0.1 gives 8, the code whose message is "D65 < D35"; a d65 of -9999 gives 0.
        Assert.Equal(8, code(Sub(s) s.d65 = 0.1, 1))
        Assert.Equal(0, code(Sub(s) s.d65 = -9999, 1))
        Assert.Equal(6, code(Sub(s) s.d35 = 0.05, 1))
        Assert.Equal(4, code(Sub(s) s.Q = 50, 1))
        ' An unchanged Q of 138 gives 1 when the minimum percent is raised to 50.
        Assert.Equal(1, code(Sub(s) s.Q = 138, 50))
    End Sub

    <Fact>
    Public Sub GetFileDataFlagsBadRecordsAndTheEndOfFile()
        Dim record = ",Bad,{0},1200,0.001,32.17,62.4,165,{1},1.62,1.2,73,75.2,0.3,100,0.273,0.182,1.2,48,11,38,3,0,1,11,49,26,13"
        Dim csv = Path.GetTempFileName()
        ' The first record has an unreadable date and the second has a Q of -9999; each is
        ' followed by a non-### line.
        File.WriteAllLines(csv, {"***", "5,0.002,0.0625,0.0625,0.125,0.125,0.25,0.25,0.5,0.5,2", "###" & String.Format(record, "1/2/x", 138), "skipped", "###" & String.Format(record, "1/2/2000", -9999), "skipped"})
        Open(10, csv, OpenMode.Input)
        Dim s As New Sample
        ' Each bad record returns 98, and the third read, which finds no further ### record,
        ' returns 99.
        Assert.Equal({98, 98, 99}, {s.ReadFile(10), s.ReadFile(10), s.ReadFile(10)})
        FileClose()
    End Sub

    <Fact>
    Public Sub ErrorWritersGiveEachCodeItsOwnLine()
        Dim codes = {99, 98, 1, 2, 3, 4, 5, 6, 7, 8, 199, 1112, 1111}
        ' File numbers 1 and 7 are used because the writers are given those numbers in the loop
        ' below.
        Open(1, report, OpenMode.Output) : Open(7, errors, OpenMode.Output)
        For Each c In codes
            outerrorfile(c, 1, #1/2/2000#, "R")
            outerrorsummary(c, 7, #1/2/2000#, "R")
        Next
        FileClose()
        For Each lines In {File.ReadAllLines(report), File.ReadAllLines(errors)}
            For i = 0 To codes.Length - 1
                Assert.StartsWith("R," & CStr(#1/2/2000#) & ", ERRORCODE:" & codes(i) & ",", lines(i))
            Next
            Assert.Equal(9, lines.Skip(1).Take(9).Select(Function(l) l.Split(","c)(3)).Distinct().Count())
            Assert.EndsWith(",D65 < D35", lines(9))
        Next
        ' In the error summary, the thirteenth line, for code 1111, carries the unrealistic-load
        ' message.
        Assert.EndsWith(",CALCULATED TOTAL LOAD UNREALISTIC", File.ReadAllLines(errors)(12))
    End Sub
End Class
