' Reads one sample's parameters from an open input file and writes results or error lines to open
' output files, each addressed by file number. getfiledata fills numbins and the bin-bound arrays.
' outsummary and outfile later read those, together with per-bin results and totals held in shared
' module-level state such as computedload and sumtotal. Each getfiledata call resumes at the
' current file position, so repeated calls step through successive samples. The writers print a
' single error line instead of a table when infileerror is nonzero or errormep holds a code they
' recognise.
Option Strict Off
Option Explicit On 
Module Module3
	
	''' <summary>
	''' Writes one comma-separated line made of the title, the sample date, ERRORCODE:n and a
	''' message chosen by the code. Codes 99 and 98 share the missing-data message. Code 1111 has no
	''' branch here, so, like any unlisted code, it gets the catch-all message. The code is a Double
	''' tested for exact equality, so 1.5 also lands in the catch-all.
	''' </summary>
	Public Sub outerrorfile(ByVal errorcode1 As Double, ByVal outfilenum As Integer, ByVal sampledate As Date, ByVal title As String)
        If errorcode1 = 99 Or errorcode1 = 98 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "THERE WAS AN ERROR DURING FILE INPUT, MISSING DATA")
        ElseIf errorcode1 = 1 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "NOT ENOUGH OVERLAPPING BINS FOR MEP")
        ElseIf errorcode1 = 2 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "FAILED TO CONVERGE TO Z DURING MEP")
        ElseIf errorcode1 = 3 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "TEMPERATURE NOT BETWEEN 32 and 80 DEGREES F")
        ElseIf errorcode1 = 4 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "COTINUITY NOT SATISFIED")
        ElseIf errorcode1 = 5 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "MEASURED AND UNMEASURED DEPTHS DO NOT SUM TO TOTAL DEPTH")
        ElseIf errorcode1 = 6 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "D65 AND/OR D35 DO NOT MATCH PARTICLE SIZE DISTRIBUTION")
        ElseIf errorcode1 = 7 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "SHEAR STRESS < CRITICAL SHEAR STRESS")
        ElseIf errorcode1 = 8 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "D65 < D35")
        ElseIf errorcode1 = 199 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "UNKNOWN ERROR OCCURED DURING MEP")
        ElseIf errorcode1 = 1112 Then
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "FITTED Z-VALUES GENERATED NEGATIVE EXPONENT, NOT CONTINUING...")
        Else
            PrintLine(outfilenum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "UNKNOWN ERROR... ATTEMPTING TO CONTINUE")
        End If
	End Sub
	
	''' <summary>
	''' Uses the same line layout as outerrorfile but writes to the summary file. Here 1111 has its
	''' own message and the text for 6 is worded differently, so the two files can show different
	''' messages for the same code.
	''' </summary>
	Public Sub outerrorsummary(ByVal errorcode1 As Double, ByVal outsumnum As Integer, ByVal sampledate As Date, ByVal title As String)
		
		If errorcode1 = 99 Or errorcode1 = 98 Then
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "THERE WAS AN ERROR DURING FILE INPUT, MISSING DATA")
		ElseIf errorcode1 = 1 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "NOT ENOUGH OVERLAPPING BINS FOR MEP")
		ElseIf errorcode1 = 1111 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "CALCULATED TOTAL LOAD UNREALISTIC")
		ElseIf errorcode1 = 1112 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "FITTED Z-VALUES GENERATED NEGATIVE EXPONENT, NOT CONTINUING...")
		ElseIf errorcode1 = 2 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "FAILED TO CONVERGE TO Z DURING MEP")
		ElseIf errorcode1 = 3 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "TEMPERATURE NOT BETWEEN 32 and 80 DEGREES F")
		ElseIf errorcode1 = 4 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "CONTINUITY NOT SATISFIED")
		ElseIf errorcode1 = 5 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "MEASURED AND UNMEASURED DEPTHS DO NOT SUM TO TOTAL DEPTH")
		ElseIf errorcode1 = 6 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "D65 AND/OR D35 NOT CONSISTENT WITH PARTICLE SIZE DISTRIBUTION")
		ElseIf errorcode1 = 7 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "SHEAR STRESS < CRITICAL SHEAR STRESS")
		ElseIf errorcode1 = 8 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "D65 < D35")
		ElseIf errorcode1 = 199 Then 
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "UNKNOWN ERROR OCCURED DURING MEP")
		Else
			PrintLine(outsumnum, title & "," & sampledate & ", " & "ERRORCODE:" & errorcode1 & "," & "UNKNOWN ERROR... ATTEMPTING TO CONTINUE")
		End If
	End Sub
	
	''' <summary>
	''' Parameters without As are Object under Option Strict Off, so tests such as errormep = 1 are
	''' late-bound comparisons. Of the data parameters, only Q, Cs, d65, d35, T, title and
	''' sampledate are used. Qs, computedload, sumtotal, sandsumtotal, numbins and the bin-bound
	''' arrays are read from shared state and must already hold this sample's values.
	''' </summary>
	Public Sub outsummary(ByVal Q, ByVal Vavg, ByVal h, ByVal W, ByVal T, ByVal dn, ByVal Cs, ByVal d65, ByVal d35, ByVal ds, ByVal sus_bin, ByVal bed_bin, ByVal gravity, ByVal gammas, ByVal gammaw, ByVal outsumnum, ByVal title, ByVal sampledate, ByVal sampletime, ByVal energyslope, ByVal infileerror, ByVal errormep, ByVal binschanged)
		
		Dim firstline As String
		' Holds 31 slots, and the row layout puts the last total at 8 + numbins + 2, so a numbins
		' above 20 overflows it before the ReDim below runs.
		Dim firstlinearray(30) As String
		Dim i As Long
		
		' A nonzero input error writes one bare line with no title and skips every row below.
		If infileerror <> 0 Then 
			PrintLine(outsumnum, "THERE WAS AN ERROR DURING FILE INPUT, MISSING DATA")
			Exit Sub
		End If
		
		' Each recognised errormep code writes ERROR IN plus the title and a message, then returns
		' without a data row. Here 99 carries the unknown-MEP text, which outerrorsummary prints
		' for 199. Unlisted nonzero codes such as 1112 fall through to normal output.
		If errormep = 1 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "NOT ENOUGH OVERLAPPING BINS FOR MEP")
			Exit Sub
		End If
		
		If errormep = 2 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "FAILED TO CONVERGE TO Z DURING MEP")
			Exit Sub
		End If
		
		If errormep = 3 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "Temperature not between 32 and 80 degrees F")
			Exit Sub
		End If
		
		If errormep = 4 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "Continuity not satisfied")
			Exit Sub
		End If
		
		If errormep = 5 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "Measured and unmeasured depths do not sum to total depth")
			Exit Sub
		End If
		
		If errormep = 6 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "d35 and / or d65 do not fit with particle size distribution")
			Exit Sub
		End If
		
		If errormep = 7 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "Shear stress < critical shear stress")
			Exit Sub
		End If
		
		If errormep = 8 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "d65 < d35")
			Exit Sub
		End If
		
		If errormep = 99 Then
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "UNKNOWN ERROR OCCURED DURING MEP")
			Exit Sub
		End If
		
		If errormep = 1111 Then 
			PrintLine(outsumnum, "ERROR IN " & title)
			PrintLine(outsumnum, "CALCULATED TOTAL LOAD UNREALISTIC")
			Exit Sub
		End If
		
		' The first header row labels the per-bin block once, at index 8, and leaves the other
		' numbins - 1 bin columns blank.
		firstlinearray(0) = "***"
		firstlinearray(1) = ""
		firstlinearray(2) = "Discharge"
		firstlinearray(3) = "Conc"
		firstlinearray(4) = "Suspended"
		firstlinearray(5) = "d65"
		firstlinearray(6) = "d35"
		firstlinearray(7) = "Temp"
		firstlinearray(8) = "Computed total load by size fraction (tons/day)"
		For i = 1 To numbins - 1
			firstlinearray(8 + i) = ""
		Next i
		' Index 8 + numbins is never assigned in any of the three rows, so Join emits an empty
		' field between the bins and the totals. With numbins = 3, the bins fill indexes 8 to 10,
		' index 11 stays empty, and the totals sit at 12 and 13.
		firstlinearray(8 + numbins + 1) = "Total Load"
		firstlinearray(8 + numbins + 2) = "Total Sand Load"
		' Trims the array to end at the Total Sand Load slot so Join adds no trailing commas. For
		' three bins the upper bound is 13, giving 14 fields. The trimmed size carries over to the
		' two rows below.
		ReDim Preserve firstlinearray(8 + numbins + 2)
		firstline = Join(firstlinearray, ",")
		
		' Both header rows print only when binschanged is 1, so headers appear only for samples
		' flagged with a new bin definition.
		If binschanged = 1 Then 
			PrintLine(outsumnum, firstline)
		End If
		
		' The second header row holds units, and each bin column is labelled with its low and high
		' bounds joined by " - ".
		firstlinearray(0) = "Location"
		firstlinearray(1) = "Date"
		firstlinearray(2) = "(cfs)"
		firstlinearray(3) = "(PPM)"
		firstlinearray(4) = "Sample (tons/day)"
		firstlinearray(5) = "(mm)"
		firstlinearray(6) = "(mm)"
		firstlinearray(7) = "F"
		For i = 0 To numbins - 1
			firstlinearray(8 + i) = CStr(LOWBINBOUND(i)) & " - " & CStr(HIGHBINBOUND(i))
		Next i
		firstlinearray(8 + numbins + 1) = "(tons/day)"
		firstlinearray(8 + numbins + 2) = "(>0.0625mm)(tons/day)"
		firstline = Join(firstlinearray, ",")
		
		If binschanged = 1 Then 
			PrintLine(outsumnum, firstline)
		End If
		
		' The data row reuses the same array, so its columns line up with the headers. It is
		' written whenever no error branch above has returned.
		firstlinearray(0) = CStr(title)
		firstlinearray(1) = CStr(sampledate)
		firstlinearray(2) = CStr(Q)
		firstlinearray(3) = CStr(Cs)
		firstlinearray(4) = CStr(Qs)
		firstlinearray(5) = CStr(d65)
		firstlinearray(6) = CStr(d35)
        firstlinearray(7) = CStr(T)
		For i = 0 To numbins - 1
			firstlinearray(8 + i) = CStr(computedload(i))
		Next i
        firstlinearray(8 + numbins + 1) = CStr(sumtotal)
        firstlinearray(8 + numbins + 2) = CStr(sandsumtotal)
		
		firstline = Join(firstlinearray, ",")
		
        PrintLine(outsumnum, firstline)
		
	End Sub
	
	''' <summary>
	''' Writes a fixed-column text report for one sample rather than a CSV row. Only errormep codes
	''' 1, 2, 1111 and 99 stop it early; any other code goes on to the full report. Per-bin values
	''' come from shared arrays such as ibQb, Qsprime, Zguess, Zcalc, Zcase1, func2, func3 and
	''' computedload, which must already be filled for this sample.
	''' </summary>
	Public Sub outfile(ByVal Q, ByVal Vavg, ByVal h, ByVal W, ByVal T, ByVal dn, ByVal Cs, ByVal d65, ByVal d35, ByVal ds, ByVal sus_bin, ByVal bed_bin, ByVal gravity, ByVal gammas, ByVal gammaw, ByVal outfilenum, ByVal title, ByVal sampledate, ByVal sampletime, ByVal energyslope, ByVal infileerror, ByVal errormep)
		Dim todaydate As Date
		Dim i As Long
		
		If infileerror <> 0 Then
			PrintLine(outfilenum, "THERE WAS AN ERROR DURING FILE INPUT, MISSING DATA")
			Exit Sub
		End If
		
		If errormep = 1 Then
			PrintLine(outfilenum, "ERROR IN " & title)
			PrintLine(outfilenum, "NOT ENOUGH OVERLAPPING BINS FOR MEP")
			Exit Sub
		End If
		
		If errormep = 2 Then
			PrintLine(outfilenum, "ERROR IN " & title)
			PrintLine(outfilenum, "FAILED TO CONVERGE TO Z DURING MEP")
			Exit Sub
		End If
		
		If errormep = 1111 Then 
			PrintLine(outfilenum, "ERROR IN " & title)
			PrintLine(outfilenum, "CALCULATED TOTAL LOAD UNREALISTIC")
			Exit Sub
		End If
		
		If errormep = 99 Then 
			PrintLine(outfilenum, "ERROR IN " & title)
			PrintLine(outfilenum, "UNKNOWN ERROR OCCURED DURING MEP")
			Exit Sub
		End If
		
		' The computation date printed is the current system date, not the sample date.
		todaydate = Today
		
		PrintLine(outfilenum)
		' TAB(n) moves the print position to column n. When the position is already past n, output
		' continues at column n on the next line, so a long value can split a row in two.
		PrintLine(outfilenum, TAB(40), "OUTPUT")
		PrintLine(outfilenum, TAB(40), title)
		PrintLine(outfilenum)
		
		PrintLine(outfilenum, "METHOD OF COMPUTATION", TAB(25), "MODIFIED EINSTEIN", TAB(45), "DATE OF COMPUTATION", TAB(65), todaydate)
		PrintLine(outfilenum, "DATE OF SAMPLE", TAB(20), sampledate, TAB(35), "TIME OF SAMPLE", TAB(55), sampletime, TAB(75), "TEMPERATURE", TAB(95), T, TAB(105), "SLOPE OF ENERGY GRADIENT", TAB(135), energyslope)
		
		PrintLine(outfilenum, "D65 = ", TAB(10), d65, TAB(20), "mm", TAB(25), "D35 = ", TAB(35), d35, TAB(45), "mm")
		PrintLine(outfilenum, "Velocity (ft/s) = ", TAB(20), Vavg, TAB(30), "Width (ft) = ", TAB(50), W, TAB(60), "Depth (ft) = ", TAB(80), h)
        PrintLine(outfilenum, "Dn (ft) = ", TAB(20), dn, TAB(30), "Ds (ft) = ", TAB(50), ds)
		
		PrintLine(outfilenum)
		PrintLine(outfilenum, TAB(5), "SIZE FRACTION", TAB(25), "PERCENT OF MATERIAL", TAB(45), "IBQB", TAB(55), "QPRIME", TAB(70), "Z-VALUES", TAB(85), "COMPUTATIONAL FACTORS", TAB(110), "COMPUTED")
		PrintLine(outfilenum, TAB(5), "IN MILLIMETERS", TAB(25), "SUSPENDED", TAB(35), "BED", TAB(45), "T/D", TAB(55), "SUBS(T/D)", TAB(65), "COMPUTED FITTED", TAB(85), "  F(J)", TAB(95), " F(I)+1", TAB(110), "TOTAL LOAD")
		PrintLine(outfilenum)
		
        ' Each bin row rounds with Decimal.Round, which rounds halfway values to even: both 0.1245
        ' and 0.1235 become 0.124 at three places. Bounds keep four places, percentages two, and
        ' the remaining values three.
        For i = 0 To numbins - 1
            ' Only func2 and func3 are checked with IsNumeric before CDec, which raises on a
            ' non-numeric value; the other values in the row are converted unchecked.
            If IsNumeric(func3(i)) And IsNumeric(func2(i)) And di(i) <> -1 Then
                ' When Zcase1 holds text, that text replaces the rounded Zguess at column 65;
                ' Zcalc prints at column 73 either way.
                If Zcase1(i) = "" Then
                    PrintLine(outfilenum, TAB(5), Decimal.Round(CDec(LOWBINBOUND(i)), 4), TAB(13), Decimal.Round(CDec(HIGHBINBOUND(i)), 4), TAB(25), Decimal.Round(CDec(sus_bin(i)), 2), TAB(35), Decimal.Round(CDec(bed_bin(i)), 2), TAB(45), Decimal.Round(CDec(ibQb(i)), 3), TAB(55), Decimal.Round(CDec(Qsprime(i)), 3), TAB(65), Decimal.Round(CDec(Zguess(i)), 3), TAB(73), Decimal.Round(CDec(Zcalc(i)), 3), TAB(85), Decimal.Round(CDec(func2(i)), 3), TAB(95), Decimal.Round(CDec(func3(i)), 3), TAB(110), Decimal.Round(CDec(computedload(i)), 3))
                Else
                    PrintLine(outfilenum, TAB(5), Decimal.Round(CDec(LOWBINBOUND(i)), 4), TAB(13), Decimal.Round(CDec(HIGHBINBOUND(i)), 4), TAB(25), Decimal.Round(CDec(sus_bin(i)), 2), TAB(35), Decimal.Round(CDec(bed_bin(i)), 2), TAB(45), Decimal.Round(CDec(ibQb(i)), 3), TAB(55), Decimal.Round(CDec(Qsprime(i)), 3), TAB(65), Zcase1(i), TAB(73), Decimal.Round(CDec(Zcalc(i)), 3), TAB(85), Decimal.Round(CDec(func2(i)), 3), TAB(95), Decimal.Round(CDec(func3(i)), 3), TAB(110), Decimal.Round(CDec(computedload(i)), 3))
                End If
            Else
                ' An unused bin (di = -1) or one that fails the numeric checks prints a line holding
                ' only ERRORCODE.
                PrintLine(outfilenum, ERRORCODE)
            End If
		Next i
		
		PrintLine(outfilenum)
		' The total row shows sumtotal only; the sand total written by outsummary does not appear
		' in this report.
		PrintLine(outfilenum, TAB(5), "TOTAL", TAB(110), Decimal.Round(CDec(sumtotal), 3))
		
	End Sub
	
	''' <summary>
	''' Reads lines until it has parsed one complete ### parameter line, found a bad field, or run
	''' out of input. It returns 0 on success, 98 for a bad field and 99 at end of file or on a
	''' runtime error. Lines starting with neither *** nor ### are skipped.
	''' </summary>
	Public Function getfiledata(ByVal infilenum As Integer, ByRef Q As Single, ByRef Vavg As Single, ByRef h As Single, ByRef W As Single, ByRef T As Single, ByRef dn As Single, ByRef Cs As Single, ByRef d65 As Single, ByRef d35 As Single, ByRef ds As Single, ByRef sus_bin() As Single, ByRef bed_bin() As Single, ByRef gravity As Single, ByRef gammas As Single, ByRef gammaw As Single, ByRef title As String, ByRef sampletime As Long, ByRef sampledate As Date, ByRef energyslope As Single, ByRef binschanged As Integer)
		' Any runtime error lands at EOFERR and returns 99. This includes reading past the end of
		' a short line's fields and a LineInput after the last line.
		On Error GoTo EOFERR
		
        ' Holds 0 while searching, 1 after a good parameter line and ERRORCODE after a bad field;
        ' either of the last two ends the loop.
        Dim foundstartline As Integer
        Dim LINE As String
		Dim i As Long
        Dim linearray(100) As String
        Dim noerror As Object
        Dim j As Long
		Dim startlinechk As String
		Dim paramline As String
		Dim startbase As Integer
		
		foundstartline = 0
        noerror = 0
		startlinechk = "***"
		paramline = "###"
		
		While foundstartline <> 1 And foundstartline <> ERRORCODE
			If EOF(infilenum) Then
				getfiledata = 99
				Exit Function
			End If
			LINE = LineInput(infilenum)
			' A *** line starts a new bin definition, and the line after it holds the bin count
			' followed by low,high pairs. It must come before the ### line it applies to, because
			' the bin loops there read numbins.
			If Mid(LINE, 1, 3) = startlinechk Then
				' Set to 1 here and never cleared by this function, so otherwise the caller's
				' value survives.
				binschanged = 1
                LINE = LineInput(infilenum)
				linearray = Split(LINE, ",")
				numbins = CLng(linearray(0))
				
                j = 0
                ' i walks the odd field indexes and j the bin index. For the fields 2,a,b,c,d, bin
                ' 0 takes fields 1 and 2 and bin 1 takes fields 3 and 4.
                For i = 1 To numbins * 2 Step 2

                    ' Each array grows one slot ahead of j, so after the loop its upper bound is
                    ' numbins, one past the last bin.
                    ReDim Preserve LOWBINBOUND(j + 1)
                    ReDim Preserve HIGHBINBOUND(j + 1)
                    ReDim Preserve di(j + 1)

                    LOWBINBOUND(j) = CSng(linearray(i))
                    HIGHBINBOUND(j) = CSng(linearray(i + 1))
                    di(j) = geometricaverage(LOWBINBOUND(j), HIGHBINBOUND(j))
                    ' The mean in millimetres is divided by 1000 and then by 0.3048, so a 1 mm
                    ' mean gives about 0.003281.
                    di(j) = di(j) / 1000# / 0.3048
                    j = j + 1
                Next i

			ElseIf Mid(LINE, 1, 3) = paramline Then
				' Field 0 holds the marker, so the data starts at startbase = 1. The order is
				' title, date, time, energy slope, gravity, gammaw, gammas, Q, Vavg, h, W, T, dn,
				' Cs, d65, d35 and ds. Then come numbins suspended values and numbins bed values.
				linearray = Split(LINE, ",")
				startbase = 1
				title = CStr(linearray(startbase + 0))
				
				' A bad field marks the line but parsing goes on: later fields are still read, and
				' the flag ends the loop only after the whole line.
				If IsDate(linearray(startbase + 1)) Then
                    sampledate = CDate(linearray(startbase + 1))
                    If sampledate = CDate("4/10/1991") Then
						foundstartline = 0
					End If
				Else
					foundstartline = ERRORCODE
				End If
				
                ' And does not short-circuit, so CDbl runs even when IsNumeric is False. A
                ' non-numeric field therefore raises, jumps to EOFERR and returns 99. A numeric
                ' field equal to ERRORCODE instead sets the bad-line flag and gives 98.
                If IsNumeric(linearray(startbase + 2)) And CDbl(linearray(startbase + 2)) <> ERRORCODE Then
                    sampletime = CLng(linearray(startbase + 2))
				Else
					foundstartline = ERRORCODE
				End If
				
                ' The energy slope is checked only for being numeric, so a value equal to
                ' ERRORCODE is accepted.
                If IsNumeric(linearray(startbase + 3)) Then
                    energyslope = CSng(linearray(startbase + 3))
				Else
					foundstartline = ERRORCODE
				End If
				
                If IsNumeric(linearray(startbase + 4)) And CDbl(linearray(startbase + 4)) <> ERRORCODE Then
                    gravity = CSng(linearray(startbase + 4))
				Else
					foundstartline = ERRORCODE
				End If
				
                If IsNumeric(linearray(startbase + 5)) And CDbl(linearray(startbase + 5)) <> ERRORCODE Then
                    gammaw = CSng(linearray(startbase + 5))
				Else
					foundstartline = ERRORCODE
				End If
				
                If IsNumeric(linearray(startbase + 6)) And CDbl(linearray(startbase + 6)) <> ERRORCODE Then
                    gammas = CSng(linearray(startbase + 6))
				Else
					foundstartline = ERRORCODE
				End If
				
                If IsNumeric(linearray(startbase + 7)) And CDbl(linearray(startbase + 7)) <> ERRORCODE Then
                    Q = CSng(linearray(startbase + 7))
				Else
					foundstartline = ERRORCODE
				End If
                If IsNumeric(linearray(startbase + 8)) And CDbl(linearray(startbase + 8)) <> ERRORCODE Then
                    Vavg = CSng(linearray(startbase + 8))
                Else
                    foundstartline = ERRORCODE
                End If
				
                If IsNumeric(linearray(startbase + 9)) And CDbl(linearray(startbase + 9)) <> ERRORCODE Then
                    h = CSng(linearray(startbase + 9))
				Else
					foundstartline = ERRORCODE
				End If
				
                If IsNumeric(linearray(startbase + 10)) And CDbl(linearray(startbase + 10)) <> ERRORCODE Then
                    W = CSng(linearray(startbase + 10))
				Else
					foundstartline = ERRORCODE
				End If
				
                If IsNumeric(linearray(startbase + 11)) And CDbl(linearray(startbase + 11)) <> ERRORCODE Then
                    T = CSng(linearray(startbase + 11))
                Else
                    foundstartline = ERRORCODE
                End If
				
                If IsNumeric(linearray(startbase + 12)) And CDbl(linearray(startbase + 12)) <> ERRORCODE Then
                    dn = CSng(linearray(startbase + 12))
                Else
                    foundstartline = ERRORCODE
                End If
				
                If IsNumeric(linearray(startbase + 13)) And CDbl(linearray(startbase + 13)) <> ERRORCODE Then
                    Cs = CSng(linearray(startbase + 13))
                Else
                    foundstartline = ERRORCODE
                End If
				
                ' d65 and d35 are converted with no check, so a non-numeric value raises and the
                ' function returns 99.
                d65 = CSng(linearray(startbase + 14))
                d35 = CSng(linearray(startbase + 15))
				
                If IsNumeric(linearray(startbase + 16)) And CDbl(linearray(startbase + 16)) <> ERRORCODE Then
                    ds = CSng(linearray(startbase + 16))
				Else
					foundstartline = ERRORCODE
				End If
				
				' sus_bin and bed_bin are filled from index 0 but never resized here, so an array
				' with fewer than numbins slots raises and ends in 99.
				For i = 1 To numbins
                    If IsNumeric(linearray(startbase + 16 + i)) And CDbl(linearray(startbase + 16 + i)) <> ERRORCODE Then
                        sus_bin(i - 1) = CSng(linearray(startbase + 16 + i))
					Else
						foundstartline = ERRORCODE
					End If
				Next i
				
				For i = 1 To numbins
                    ' The bed values follow the suspended ones, starting at field startbase + 17 +
                    ' numbins.
                    If IsNumeric(linearray(startbase + 16 + numbins + i)) And CDbl(linearray(startbase + 16 + numbins + i)) <> ERRORCODE Then
                        bed_bin(i - 1) = CSng(linearray(startbase + 16 + numbins + i))
					Else
						foundstartline = ERRORCODE
					End If
				Next i
				
				' Only a line with no bad field sets 1, which ends the loop.
				If foundstartline <> ERRORCODE Then
					foundstartline = 1
				End If
				
			End If
		End While
		
		If foundstartline = ERRORCODE Then
			getfiledata = 98
            Exit Function
		End If
		
		' noerror holds 0, so success returns 0.
		getfiledata = noerror
		Exit Function
		
EOFERR: 
		getfiledata = 99
		Exit Function
		
	End Function
End Module
