Option Strict Off
Option Explicit On

Module Module1
    'common MEP module which contains subroutines common to the three primary programs
    'note: objects are used as has been noted in the comments

    Public sumtotal As Double 'sum of total bin fluxes
    Public sandsumtotal As Double = 0
    Public Area, viscosity, Xassumed As Single
    Public d65ft, d35ft, Qs, sqrtRSf, Ustar, delta, ks, ks_delta, Xcalc, Xerror As Single
    Public RSf, P, Aprime, percentflow, QsT, d65_xf As Single
    ''' <summary>
    ''' The arrays below are sized 16 and the bound arrays 21, so numbins can grow to those limits
    ''' only.
    ''' </summary>
    Public numbins As Long = 10 'number of bins used in MEP calculations
    ''' <summary>
    ''' Used as a marker value in the bin arrays and in title. It is a Double here and becomes -9999
    ''' in the Single arrays.
    ''' </summary>
    Public ERRORCODE As Double = -9999 'value assigned for error

    ''' <summary>
    ''' Ten entries, one per bin, matching numbins and the ten sus and bed text boxes.
    ''' </summary>
    Public di() As Double = {0.000026, 0.000289, 0.00058, 0.00116, 0.00232, 0.00464, 0.00928, 0.018559, 0.037118, 0.074237}
    Public LOWBINBOUND(20) As Single 'low end bounds for default bin diameters

    Public HIGHBINBOUND(20) As Single 'high end bounds for default bin diameters
    Public chi(15) As Single 'fraction of sample at a given depth
    Public chi2(15) As Single 'number fraction of measured portion of sample
    Public phistar(15) As Single 'normalized concentration
    Public phistar_2(15) As Single 'normalized concentration based on fraction of total sample concentration
    Public ib_qb(15) As Single 'ratio of susp load to bed load
    Public ibQb(15) As Single 'bed load fraction of load
    Public Qsprime(15) As Single 'depth-integrated load of susp material
    Public Qsprime_ib(15) As Single 'sump load resulting from integrating concentration only

    Public F(15) As Single 'adjustment factor based on ratio of particle size to sand mixture
    Public Vs(15) As Single 'terminal fall velocity of sediment bins
    Public Ztest(15) As Single ' test value for Z to determine whether number is water or sediment dominated standard

    Public Adblprime(15) As Single 'portion of incremental load that lies within measured depths
    Public Zcalc(15) As Single 'suspension exponent as calculated with Vs, Ustar, K, phistar, Aprime, etc.

    Public I2dblprime(15) As Single
    Public I1dblprime(15) As Single
    Public JJ1prime(15) As Single
    Public Zguess(15) As Single
    Public Zcase1(15) As String
    Public JJ1dblprime(15) As Single
    Public JJ2prime(15) As Single
    Public JJ2dblprime(15) As Single
    Public func1(15) As Single
    Public func2(15) As Single
    Public func3(15) As Single

    'used to calculate measured percent of total sample load
    Public ddatainput As New DataInput
    Public computedload(15) As Single
    ''' <summary>
    ''' One shared instance of each form for the whole run. Any state left on them carries over to
    ''' later displays.
    ''' </summary>
    Public Fform1 As New Form1
    Public aaltsize As New AlternativeSizes
    Public sstatusform As New MEPstatus

#Region "Main Program"
    ''' <summary>
    ''' Main subroutine for the MEP application
    ''' </summary>
    ''' <remarks>
    '''                    File Descriptors
    '''                    1 - output file
    '''                    5 - output file summary in .sum extension
    '''                    7 - output file containing errors in .err extension
    '''                   10 - input file
    ''' </remarks>
    <STAThread()> _
    Sub main()

        'variable declarations
        Dim Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, gravity, gammas, gammaw As Single

        Dim errorswritten As Single

        Dim errorreturn, readerror As Single
        Dim binschanged As Integer
        Dim title As String
        Dim sampletime As Long
        Dim sampledate As Date
        Dim energyslope As Single
        Dim calcerrors As Single
        Dim inputerrors, onetime As Single
        Dim outputfile, errorfile, summaryfile, inputfile As Long
        Dim saveresult As System.Windows.Forms.DialogResult
        Dim openresult As System.Windows.Forms.DialogResult

        ' Any runtime error in this routine or in routines it calls without their own handler
        ' lands at bailout. In file mode that counts one unknown error and restarts the loop at
        ' ReadData. In form mode it ends the program.
        On Error GoTo bailout
        Dim sus_concen(20) As Single 'suspended sample percent in respective particle size bin
        Dim bed_size(20) As Single 'bed material percent in respective particle size bin
        Dim saveFileDialog1 As New System.Windows.Forms.SaveFileDialog
        Dim openfiledialog1 As New System.Windows.Forms.OpenFileDialog
        Dim openfiledialog2 As New System.Windows.Forms.OpenFileDialog
        Dim minpercent As Double = 1
        inputerrors = 0
        calcerrors = 0
        Dim unknownerrors As Single = 0
        errorswritten = 0

        Fform1.AutoScale = True 'set the autoscale parameter on the mainform so alternative screen resolutions are accommodated

        binschanged = 1
        onetime = 1
        outputfile = 1
        summaryfile = 5
        errorfile = 7
        inputfile = 10

        'startup message to user in GUI window
        sstatusform.pnl1.Text = "STARTING MEP"
        ' Spring lets the first panel take the width left over by the other panels.
        sstatusform.pnl1.AutoSize = StatusBarPanelAutoSize.Spring
        sstatusform.pnl2.Text = System.DateTime.Now.ToString
        sstatusform.StatusBar1.ShowPanels = True
        sstatusform.Show()

        'populates the default size breaks
        LOWBINBOUND(0) = 0.001 : LOWBINBOUND(1) = 0.0625 : LOWBINBOUND(2) = 0.125 : LOWBINBOUND(3) = 0.25 : LOWBINBOUND(4) = 0.5 : LOWBINBOUND(5) = 1
        LOWBINBOUND(6) = 2 : LOWBINBOUND(7) = 4 : LOWBINBOUND(8) = 8 : LOWBINBOUND(9) = 16

        HIGHBINBOUND(0) = 0.0625 : HIGHBINBOUND(1) = 0.125 : HIGHBINBOUND(2) = 0.25 : HIGHBINBOUND(3) = 0.5 : HIGHBINBOUND(4) = 1
        HIGHBINBOUND(5) = 2 : HIGHBINBOUND(6) = 4 : HIGHBINBOUND(7) = 8 : HIGHBINBOUND(8) = 16 : HIGHBINBOUND(9) = 32

        Fform1.Activate()
        ' ShowDialog blocks until Form1 closes, so TextBox1 and the input option are read only
        ' after the user has finished with it.
        Fform1.ShowDialog() 'display the form1 and modal to the main app

        'minimum percentage in bins, 5% when the entry is not numeric
        If IsNumeric(Fform1.TextBox1.Text) Then ' check for input of minimum percentage in bins to begin zcalcs
            ' The IsNumeric test guards this implicit string-to-Double conversion. The starting
            ' value of 1 is always overwritten, either by the entry or by 5.
            minpercent = Fform1.TextBox1.Text ' use the value from Form1.TextBox1.Text
        Else
            MsgBox("Non-numeric entry of minimum % in bins to consider during z-calcs... setting to 5") 'default to 5% for DEFAULT
            minpercent = 5
        End If

        'if user selected to input data manually
        If Fform1.opt_inform.Checked Then ' if input data through main data entry form selected, do calculations
            ddatainput.Activate()  'Activate the datainput form and make sure it is in front
            edittextdatainput()    'Subroutine to est form1 and form2 combo boxes and txt boxex
            ' Modal, so getformdata reads the text boxes only after the form is closed.
            ddatainput.ShowDialog() '.show, is modeless, .ShowDialog is modal
            ' Get data from form2, then sanity check the data
            sstatusform.pnl1.Text = "GETTING FORM DATA" 'message to the user
            sstatusform.pnl2.Text = System.DateTime.Now.ToString
            getformdata(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, title, sampletime, sampledate, energyslope)
            ' Start the calculations....
            sstatusform.pnl1.Text = "CALCULATING MEP" 'message to the user
            sstatusform.pnl2.Text = System.DateTime.Now.ToString
            errorreturn = calculations.calculateMEP(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, minpercent)

            ' Codes 1 to 8 end the program before any output file is opened. Zero, or any other
            ' value, goes on to the save dialog and writes output.
            If errorreturn = 1 Then
                MsgBox("Not enough overlapping bins for MEP: Exiting")
                End
            ElseIf errorreturn = 2 Then
                MsgBox("Failed to converge during Z calculations, no output generated")
                End
            ElseIf errorreturn = 3 Then
                MsgBox("Temperature Value outside 32 to 80 degrees F") ' erroneous temp value entered in sampconst.
                End
            ElseIf errorreturn = 4 Then
                MsgBox("Continuity Equation Not Satisfied") ' most likely j1 or j2 miscalculated with energy slope.
                End
            ElseIf errorreturn = 5 Then
                MsgBox("Measured and Unmeasured depths to not sum to total depth")
                End
            ElseIf errorreturn = 6 Then
                MsgBox("d65 and d35 not consistent with particle size distribution")
                End
            ElseIf errorreturn = 7 Then
                MsgBox("Shear Stress < Critical Shear Stress.... no sediment transport")
                End
            ElseIf errorreturn = 8 Then
                MsgBox("d65 < d35")
                End
            End If

            'save the data input to the output file
            With saveFileDialog1
                .Filter = "All files | *.*| Text files | *.txt"
                .FilterIndex = 2
                .AddExtension = True
                .DefaultExt = "txt"
            End With
            ' FileOpen in Output mode truncates, so an existing file of the chosen name is
            ' replaced without asking.
            saveFileDialog1.OverwritePrompt = False ' do not prompt before overwriting an existing file
            saveresult = saveFileDialog1.ShowDialog()
            If saveresult = DialogResult.Cancel Then
                MsgBox("User selected Cancel... no output file saved")
            Else
                ' The summary and error files take their names from the chosen one. For example,
                ' run.txt gives run.txt.sum and run.txt.err.
                FileOpen(outputfile, saveFileDialog1.FileName, OpenMode.Output)
                FileOpen(summaryfile, saveFileDialog1.FileName & ".sum", OpenMode.Output)
                FileOpen(errorfile, saveFileDialog1.FileName & ".err", OpenMode.Output)

                outfile(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, outputfile, title, sampledate, sampletime, energyslope, readerror, errorreturn)
                outsummary(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, summaryfile, title, sampledate, sampletime, energyslope, readerror, errorreturn, binschanged)

                FileClose(outputfile) : FileClose(summaryfile) : FileClose(errorfile)
            End If

            'hide the button in ddatainput that continues with alternative sizes
            'this can be a problem when pressed twice and crashes the program
            ddatainput.Button2.Visible = False
            ddatainput.but_altsizes.Visible = False

            'puts the computed sum of transports in form2 text boxes
            outformtransports()

        ElseIf Fform1.opt_infile.Checked Then ' if input is selected through a sediment data file, do the following

            sstatusform.pnl1.Text = "GET FILE NAME TO OPEN" 'message to the user
            sstatusform.pnl2.Text = System.DateTime.Now.ToString
            'set beginning value of end of file marker
            Dim eofmarker As Long = 0
            With openfiledialog1
                .Filter = "All files | *.*| csv files | *.csv"
                .FilterIndex = 2
            End With

            'get the name of the file to use as input
            openresult = openfiledialog1.ShowDialog()
            If openresult = DialogResult.Cancel Then
                MsgBox("User selected Cancel... no input file selected")
                End
            End If
            ' this is the input file
            FileOpen(inputfile, openfiledialog1.FileName, OpenMode.Input)

            'open output file(1) and associated out and err files
            sstatusform.pnl1.Text = "GET FILE NAME TO SAVE" 'message to the user
            sstatusform.pnl2.Text = System.DateTime.Now.ToString
            With saveFileDialog1
                .Filter = "All files | *.*| Text files | *.txt"
                .FilterIndex = 2
                .AddExtension = True
                .DefaultExt = "txt"
            End With

            saveFileDialog1.OverwritePrompt = False ' do not prompt before overwriting an existing file
            saveresult = saveFileDialog1.ShowDialog()
            If saveresult <> DialogResult.Cancel Then
                FileOpen(outputfile, saveFileDialog1.FileName, OpenMode.Output)
                FileOpen(summaryfile, saveFileDialog1.FileName & ".sum", OpenMode.Output)
                FileOpen(errorfile, saveFileDialog1.FileName & ".err", OpenMode.Output)
            Else
                MsgBox("User selected Cancel... no output file saved")
                End
            End If

            'get file data........loop for every line that can be read
            While EOF(inputfile) = False And eofmarker = 0
' Target of the Resume in bailout. Execution re-enters here without re-testing the While condition,
' so the record after the failing one is read next.
ReadData:
                'clear variables
                title = ERRORCODE : sampledate = "1/1/1000"

                'set globals to zero to prevent output of previous files calcs in new file
                sumtotal = 0 : sandsumtotal = 0

                'initialize the size bin variables
                initializebinvars()
                ' Get Data
                sstatusform.lab_file.Refresh()  ' label
                sstatusform.pnl1.Text = "READING DATA" 'message to the user
                sstatusform.pnl2.Text = System.DateTime.Now.ToString
                ' Zero means the record was read without error. Only then is calculateMEP run.
                readerror = getfiledata(inputfile, Q, Vavg, h, W, T, dn, Cs, _
                                          d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, title, sampletime, sampledate, energyslope, binschanged)

                ' Check if filegetdata didn't find an input error
                If readerror = 0 Then
                    ' The title label is updated only for records that read cleanly.
                    sstatusform.lab_file.Text = title
                    sstatusform.lab_file.Refresh()  ' label
                    sstatusform.pnl1.Text = "CALCULATING MEP" 'message to the user
                    sstatusform.pnl2.Text = System.DateTime.Now.ToString

                    errorreturn = calculations.calculateMEP(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, minpercent)

                    If errorreturn = 0 Then 'if MEP calcs run without error then do this
                        outfile(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, outputfile, title, sampledate, sampletime, energyslope, readerror, errorreturn)
                        outsummary(Q, Vavg, h, W, T, dn, Cs, d65, d35, ds, sus_concen, bed_size, gravity, gammas, gammaw, summaryfile, title, sampledate, sampletime, energyslope, readerror, errorreturn, binschanged)
                        'the summary headers are written again only when getfiledata reads new bins
                        binschanged = 0

                    ElseIf errorreturn <> 0 Then 'if error was returned from trying to do the MEP calcs
                        ' Calculation failures go here. Read failures go to inputerrors instead, so
                        ' the two are tallied apart.
                        calcerrors = calcerrors + 1
                        ' The same code is written both to the main output file and to the .err
                        ' file. Each failed sample therefore appears in both places.
                        outerrorfile(errorreturn, outputfile, sampledate, title)
                        outerrorsummary(errorreturn, errorfile, sampledate, title)
                    End If

                ElseIf readerror <> 99 Then
                    inputerrors = inputerrors + 1
                    outerrorfile(readerror, outputfile, sampledate, title)
                    outerrorsummary(readerror, errorfile, sampledate, title)
                End If

                ' Incremented once per record, whether or not the record succeeded.
                onetime = onetime + 1

            End While         'And reading data in loop does not equal zero... end while

            'close files
            FileClose(outputfile)
            FileClose(inputfile)
            FileClose(summaryfile) : FileClose(errorfile)
        End If

        ' The reported total adds three separate counts: runtime errors caught by bailout, read
        ' errors other than 99, and calculation errors. A sample counts in only one of them.
        errorswritten = unknownerrors + inputerrors + calcerrors

        MsgBox("Program Complete with a total of " & errorswritten & " errors")
        Exit Sub

bailout:

        'If there is an error follow these steps:
        If Fform1.opt_infile.Checked Then
            ' Counted only in file mode. Form mode ends the program below.
            unknownerrors = unknownerrors + 1
            'General error message if a continuing error occurs
            sstatusform.pnl1.Text = "UNKNOWN ERROR ATTEMPTING TO CONTINUE" 'message to the user
            sstatusform.pnl2.Text = System.DateTime.Now.ToString
            ' 1111 marks a runtime error not classified by getfiledata or calculateMEP. Both error
            ' writers receive it.
            outerrorfile(1111, outputfile, sampledate, title)
            outerrorsummary(1111, errorfile, sampledate, title)
            ' Resumes with the next record. Output and error files stay open, so later samples
            ' keep appending to the same files.
            Resume ReadData
        Else
            MsgBox("Unknown Fatal Error ... Exiting") ' Message if data input error from sys to exit
            End
        End If

    End Sub
#End Region

    ''' <summary>
    ''' This initializes the values of the sub-routine used in the datainput form
    ''' </summary>
    ''' <remarks></remarks>
    Sub outformtransports()

        With ddatainput
            'put the individual bin transport data in form2 textboxes
            .txt_trans1.Text = computedload(0)
            .txt_trans2.Text = computedload(1)
            .txt_trans3.Text = computedload(2)
            .txt_trans4.Text = computedload(3)
            .txt_trans5.Text = computedload(4)
            .txt_trans6.Text = computedload(5)
            .txt_trans7.Text = computedload(6)
            .txt_trans8.Text = computedload(7)
            .txt_trans9.Text = computedload(8)
            .txt_trans10.Text = computedload(9)
            ' sumtotal holds the total across all bins, shown beside the ten per-bin loads.
            .txt_totalload.Text = sumtotal
            ' Shows the data input form again, modally, now with the computed loads filled in.
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Puts the quantity and unit beside each input box of the datainput form and empties the
    ''' input boxes the designer left with placeholder text.
    ''' </summary>
    Sub edittextdatainput()

        With ddatainput
            .rch_gammaw.Text = "gammaw (lb/ft3)"
            .rch_gammas.Text = "gammas (lb/ft3)"
            .rch_Q.Text = "Q (cfs)"
            .rch_Vavg.Text = "Vavg (ft/s)"
            .rch_h.Text = "h (ft)"
            .rch_W.Text = "W (ft)"
            .rch_T.Text = "T (degrees F)"
            .rch_dn.Text = "dn (ft)"
            .rch_Cs.Text = "Cs (ppm)"
            .rch_d65.Text = "d65 (mm)"
            .rch_d35.Text = "d35 (mm)"
            .rch_ds.Text = "ds (ft)"
            .rch_sampledate.Text = "sample date"
            .rch_sampletime.Text = "sample time"
            .rch_energyslope.Text = "energy slope"

            .txt_gammaw.Text = ""
            .txt_gammas.Text = ""
            .txt_Q.Text = ""
            .txt_Vavg.Text = ""
            .txt_h.Text = ""
            .txt_W.Text = ""
            .txt_T.Text = ""
            .txt_dn.Text = ""
            .txt_Cs.Text = ""
            .txt_d65.Text = ""
            .txt_d35.Text = ""
            .txt_ds.Text = ""
            .txt_sampledate.Text = ""
            .txt_sampletime.Text = ""
            .txt_energyslope.Text = ""
            .txt_totalload.Text = ""
        End With

    End Sub

    ''' <summary>
    ''' Subroutine moves the datainput form data into the calculation
    ''' variables.
    ''' </summary>
    ''' <param name="Q"></param>
    ''' <param name="Vavg"></param>
    ''' <param name="h"></param>
    ''' <param name="W"></param>
    ''' <param name="T"></param>
    ''' <param name="dn"></param>
    ''' <param name="Cs"></param>
    ''' <param name="d65"></param>
    ''' <param name="d35"></param>
    ''' <param name="ds"></param>
    ''' <param name="sus_bin"></param>
    ''' <param name="bed_bin"></param>
    ''' <param name="gravity"></param>
    ''' <param name="gammas"></param>
    ''' <param name="gammaw"></param>
    ''' <param name="title"></param>
    ''' <param name="sampletime"></param>
    ''' <param name="sampledate"></param>
    ''' <param name="energyslope"></param>
    ''' <remarks></remarks>
    Sub getformdata(ByRef Q As Single, ByRef Vavg As Single, ByRef h As Single, ByRef W As Single, ByRef T As Single, _
                    ByRef dn As Single, ByRef Cs As Single, ByRef d65 As Single, ByRef d35 As Single, ByRef ds As Single, _
                    ByRef sus_bin() As Single, ByRef bed_bin() As Single, ByRef gravity As Single, ByRef gammas As Single, _
                    ByRef gammaw As Single, ByRef title As String, ByRef sampletime As Long, ByRef sampledate As Date, _
                    ByRef energyslope As Single)
        'moves the input data from the input form (datainput) to local variables used by the program

        With ddatainput
            'assign values from datainput to the variables used for calculations
            title = .txt_title.Text
            ' Each text box is converted implicitly under Option Strict Off. Non-numeric or empty
            ' text raises an error that reaches the bailout handler in main, which exits in form
            ' mode.
            sampledate = .txt_sampledate.Text
            sampletime = .txt_sampletime.Text
            energyslope = .txt_energyslope.Text
            Q = .txt_Q.Text
            Vavg = .txt_Vavg.Text
            h = .txt_h.Text
            W = .txt_W.Text
            T = .txt_T.Text
            dn = .txt_dn.Text
            Cs = .txt_Cs.Text
            d65 = .txt_d65.Text
            d35 = .txt_d35.Text
            ds = .txt_ds.Text
            gravity = .txt_gravity.Text
            gammas = .txt_gammas.Text
            gammaw = .txt_gammaw.Text
            sus_bin(0) = .txt_sus1.Text
            sus_bin(1) = .txt_sus2.Text
            sus_bin(2) = .txt_sus3.Text
            sus_bin(3) = .txt_sus4.Text
            sus_bin(4) = .txt_sus5.Text
            sus_bin(5) = .txt_sus6.Text
            sus_bin(6) = .txt_sus7.Text
            sus_bin(7) = .txt_sus8.Text
            sus_bin(8) = .txt_sus9.Text
            sus_bin(9) = .txt_sus10.Text
            bed_bin(0) = .txt_bed1.Text
            bed_bin(1) = .txt_bed2.Text
            bed_bin(2) = .txt_bed3.Text
            bed_bin(3) = .txt_bed4.Text
            bed_bin(4) = .txt_bed5.Text
            bed_bin(5) = .txt_bed6.Text
            bed_bin(6) = .txt_bed7.Text
            bed_bin(7) = .txt_bed8.Text
            bed_bin(8) = .txt_bed9.Text
            bed_bin(9) = .txt_bed10.Text
        End With

    End Sub

    ''' <summary>
    ''' Initialize the size bin variables for each pass
    ''' with the error code to prevent previous values from being accidently
    ''' carried forward. Also will throw an error if the values have not 
    ''' ben calculated if a subroutine attempts to use them.
    ''' </summary>
    ''' <remarks>Generalize to not include the hard coded 16 value</remarks>
    Private Sub initializebinvars()
        Dim i As Long
        ' Bins 0 to 15 get ERRORCODE so a value never computed shows up as -9999. computedload is
        ' set to 0 instead, so an uncomputed bin reports no load.
        For i = 0 To 15
            chi(i) = ERRORCODE
            chi2(i) = ERRORCODE
            phistar(i) = ERRORCODE
            phistar_2(i) = ERRORCODE

            ib_qb(i) = ERRORCODE
            ibQb(i) = ERRORCODE

            Qsprime(i) = ERRORCODE
            Qsprime_ib(i) = ERRORCODE
            F(i) = ERRORCODE
            Vs(i) = ERRORCODE
            Zguess(i) = ERRORCODE
            Adblprime(i) = ERRORCODE
            Zcalc(i) = ERRORCODE

            I2dblprime(i) = ERRORCODE
            I1dblprime(i) = ERRORCODE
            JJ1prime(i) = ERRORCODE
            JJ1dblprime(i) = ERRORCODE
            JJ2prime(i) = ERRORCODE
            JJ2dblprime(i) = ERRORCODE
            func1(i) = ERRORCODE
            func2(i) = ERRORCODE
            func3(i) = ERRORCODE

            computedload(i) = 0
        Next i

    End Sub

End Module
