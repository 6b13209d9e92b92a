' Computes a total sediment load, split into size bins, from flow, depth, width, temperature,
' concentration and bed and suspended size distributions, and returns a numeric status code.
' calculateMEP checks the inputs and derives d35 and d65. It then iterates a friction factor with
' PLATE3 and takes a flow fraction from PLATE4. For each bin it computes bed-load intensity with
' ERF and solves an exponent Z by bisection using the four J integrals. linear_curvefit fits log Z
' against log fall velocity, and the fitted Z drives the final per-bin loads, which are written to
' arrays and totals declared outside these functions and indexed together with di up to numbins.
Option Strict Off
Option Explicit On 
Module calculations
	
	''' <summary>
	''' Return codes are 0 success, 3 temperature outside 32–80, 8 d65 below d35, 6 size mismatch, 4
	''' discharge mismatch, 2 Z bisection collapse, 1 fewer than two fit points, 1112 negative fit
	''' slope, 1111 load overflow and 199 any runtime error. None of the ByRef parameters is
	''' assigned here.
	''' </summary>
	Public Function calculateMEP(ByRef Q As Single, ByRef Vavg As Single, ByRef h As Single, ByRef W As Single, ByRef T As Single, ByRef dn As Single, ByRef Cs As Single, ByRef d65 As Single, ByRef d35 As Single, ByRef ds As Single, ByRef sus_bin() As Single, ByRef bed_bin() As Single, ByRef gravity As Single, ByRef gammas As Single, ByRef gammaw As Single, ByRef binpercenttolerance As Double) As Object
		
		' Any runtime error jumps to ErrHandler, which posts a status message and returns 199.
		On Error GoTo ErrHandler
		
		'Determines earth curvefit coefficients for sediment transport function
		
		Dim slope, yint As Double
		Dim temp As Single
		Dim Vs_log(1) As Double
		Dim Zguess_log(1) As Double
		Dim zguess_ln_arraysize As Integer
		Dim i As Integer
		Dim basenumber As Single
		Dim upperpercent, lowerpercent As Single
		Dim erftop, erfbottom As Single
		Dim d35_verify, d65_verify As Single
		Dim Computedq As Double
		Dim erfarg_low, half_diff, erf_diff, area As Single
		Dim erfarg_high, erf_low, erf_high, intrm As Single
		Dim zerror, Zinc, Zhi, Zlow As Double
		Dim bintextvalue As Single
		Dim Csxend As Single
		Dim CALCERR As Long
		
		CALCERR = 0
		
		If T < 32 Or T > 80 Then 'check that temperature meets requirement
			calculateMEP = 3
			Exit Function
		End If
		
		' With intrm 0.5 and basenumber 0.143, each erf argument below becomes ±0.143·chi − 2.
		intrm = 0.5
		basenumber = 0.143
		
		
		'    'Assume trial value of X
		Xassumed = 1.61
		' The huge starting error makes the friction-factor loop run at least once.
		Xerror = 999999.0#
		
		
		'    'Calculate viscosity
		viscosity = (0.00039821 * (T ^ -0.8601575))
		
		' The counter is one more than the number of fit points stored, so the first point goes to
		' index 0.
		zguess_ln_arraysize = 1
		temp = 0
		
		
		
		' When d65 is unusable, both sizes are interpolated from the cumulative bed distribution.
		' For example, 30 % cumulative after bin i and 10 % in bin i+1, with di of 0.001 and 0.002
		' ft, give 0.001 + (0.001/10)·5 = 0.0015 ft.
		If Not IsNumeric(d65) Or d65 = ERRORCODE Then
			
			For i = 0 To numbins - 1
				If bed_bin(i) > 0 Then
					temp = temp + bed_bin(i)
					If temp <= 35 And (temp + bed_bin(i + 1)) > 35 Then
						upperpercent = temp
						lowerpercent = temp + bed_bin(i + 1)
						erftop = di(i)
						erfbottom = di(i + 1)
						' Setting i to numbins ends the For loop at Next, so only the first bin
						' where the cumulative percentage crosses the target is used.
						i = numbins
					End If
				End If
			Next 
			
			' If no crossing is found, all factors stay zero, and 0/0 in Single arithmetic yields
			' NaN rather than raising an error.
			d35ft = erftop + (((erfbottom - erftop) / (lowerpercent - upperpercent)) * (35 - upperpercent))
			
			temp = 0
			upperpercent = 0
			lowerpercent = 0
			erftop = 0
			erfbottom = 0
			
			For i = 0 To numbins - 1
				If bed_bin(i) > 0 Then
					temp = temp + bed_bin(i)
					If temp <= 65 And (temp + bed_bin(i + 1)) > 65 Then
						upperpercent = temp
						lowerpercent = temp + bed_bin(i + 1)
						erftop = di(i)
						erfbottom = di(i + 1)
						i = numbins
					End If
				End If
			Next 
			
			d65ft = erftop + (((erfbottom - erftop) / (lowerpercent - upperpercent)) * (65 - upperpercent))
			
		Else
			' Converts mm to ft, e.g. 0.5 mm / 1000 / 0.3048 = 0.001640 ft.
			d65ft = d65 / 1000 / 0.3048
			d35ft = d35 / 1000 / 0.3048
		End If
		
		If d65ft < d35ft Then 'checks for blank or out of range d65
			calculateMEP = 8
			Exit Function
		End If
		
		' Both sizes are recomputed from the bins whatever their source, so that entered values
		' can be checked against the distribution.
		temp = 0
		upperpercent = 0
		lowerpercent = 0
		erftop = 0
		erfbottom = 0
		
		For i = 0 To numbins - 1
			If bed_bin(i) > 0 Then
				temp = temp + bed_bin(i)
				If temp <= 35 And (temp + bed_bin(i + 1)) > 35 Then
					upperpercent = temp
					lowerpercent = temp + bed_bin(i + 1)
					erftop = di(i)
					erfbottom = di(i + 1)
					i = numbins
				End If
			End If
		Next 
		
		d35_verify = erftop + (((erfbottom - erftop) / (lowerpercent - upperpercent)) * (35 - upperpercent))
		
		temp = 0
		upperpercent = 0
		lowerpercent = 0
		erftop = 0
		erfbottom = 0
		
		For i = 0 To numbins - 1
			If bed_bin(i) > 0 Then
				temp = temp + bed_bin(i)
				If temp <= 65 And (temp + bed_bin(i + 1)) > 65 Then
					upperpercent = temp
					lowerpercent = temp + bed_bin(i + 1)
					erftop = di(i)
					erfbottom = di(i + 1)
					i = numbins
				End If
			End If
		Next 
		
		d65_verify = erftop + (((erfbottom - erftop) / (lowerpercent - upperpercent)) * (65 - upperpercent))
		
		' A ratio above 1 means the bin value is more than double the given size or negative. For
		' example, 0.0045 against 0.002 gives 1.25 and returns code 6.
		If Math.Abs((d65_verify - d65ft) / d65ft) > 1 Then
			CALCERR = 6
			calculateMEP = 6
			Exit Function
		End If
		
		If Math.Abs((d35_verify - d35ft) / d35ft) > 1 Then
			CALCERR = 6
			calculateMEP = 6
			Exit Function
		End If
		
		Computedq = Vavg * h * W
		
		' The check is one-sided. Q 100 with V·h·W 250 gives 1.5 and returns 4, while any smaller
		' product passes.
		If (Computedq - Q) / Q > 1 Then
			CALCERR = 4
			calculateMEP = 4
			Exit Function
		End If
		
		Qs = 0.0027 * Q * Cs
		' The roughness height is taken as d65 in feet.
		ks = d65ft
		
		' This is a fixed-point loop: X gives shear velocity and ks/δ, and PLATE3 gives the next
		' X. It stops once the squared change is at most 1e-9 (a change of about 3e-5) and has no
		' iteration cap.
		Do While Xerror > 0.000000001
			sqrtRSf = Vavg / (32.63 * Math.Log10(12.27 * (h / ks) * Xassumed))
			RSf = sqrtRSf ^ 2
			Ustar = Math.Sqrt(gravity * RSf)
			delta = (11.6 * viscosity) / Ustar
			ks_delta = ks / delta
			
			Xcalc = PLATE3(ks_delta)
			Xerror = (Xcalc - Xassumed) ^ 2
			Xassumed = Xcalc
		Loop 
		
		' 2.303·log10 is the natural log, so P ≈ ln(30.2·h·X/ks).
		P = (2.303 * Math.Log10(30.2 * (h * Xcalc) / ks))
		Aprime = (dn / ds)
		
		' PLATE4 returns a percentage, which is turned into a fraction of the measured load Qs.
		percentflow = PLATE4(P, Aprime) / 100
		QsT = percentflow * Qs
		
		For i = 0 To numbins - 1
			If bed_bin(i) > 0 Then
				' For example, chi 10 gives arguments −3.43 and −0.57, erf values of about −1 and
				' −0.58, an area of about 0.79 and phistar ≈ 0.023·0.79/0.21 ≈ 0.087.
				chi(i) = Math.Max(1.65 * (d35ft / RSf), 0.66 * (di(i) / RSf))
				erfarg_low = ((-basenumber * chi(i)) - (1 / intrm))
				erfarg_high = ((basenumber * chi(i)) - (1 / intrm))
				
				' Beyond ±5 the value is taken as ±1, which keeps ERF's step loop short. ERF gets
				' only the absolute value and the sign is restored afterwards, because erf is odd.
				If Math.Abs(erfarg_low) > 5 Then
					erf_low = (1 * Math.Sign(erfarg_low))
				Else
					erf_low = Math.Sign(erfarg_low) * ERF(0, Math.Abs(erfarg_low))
				End If
				
				
				If Math.Abs(erfarg_high) > 5 Then
					erf_high = (1 * Math.Sign(erfarg_high))
				Else
					erf_high = Math.Sign(erfarg_high) * ERF(0, Math.Abs(erfarg_high))
				End If
				
				erf_diff = (erf_high - erf_low)
				half_diff = 0.5 * erf_diff
				
				
				area = 1 - half_diff
				phistar(i) = (0.023 * area) / (1 - area)
				phistar_2(i) = phistar(i) / 2
				
				ib_qb(i) = 1200 * (di(i) ^ 1.5) * (bed_bin(i) / 100) * phistar_2(i)
				ibQb(i) = ib_qb(i) * (43.2 * W)
			Else
				' ERRORCODE marks bins without bed material, and later steps test for it to skip
				' them.
				chi(i) = ERRORCODE
				phistar(i) = ERRORCODE
				phistar_2(i) = ERRORCODE
				ib_qb(i) = ERRORCODE
				ibQb(i) = ERRORCODE
			End If
		Next 
		
		For i = 0 To numbins - 1
			
			' Rubey's F and the fall velocity Vs are computed for every bin, empty ones included.
			F(i) = ((2 / 3 + ((36# * viscosity ^ 2) / (gravity * di(i) ^ 3 * (gammas / gammaw - 1)))) ^ 0.5) - (((36# * viscosity ^ 2) / (gravity * di(i) ^ 3 * (gammas / gammaw - 1))) ^ 0.5)
			Vs(i) = F(i) * (di(i) * gravity * ((gammas - gammaw) / gammaw)) ^ 0.5
			
			' This is the lower integration limit for the double-prime integrals; di 0.001 ft in h
			' 2 ft gives 0.001.
			Adblprime(i) = 2 * di(i) / h
			Qsprime(i) = sus_bin(i) / 100 * QsT
			
			
			' Z is solved only for bins with suspended load, valid bed load and a size of at least
			' 0.062 mm expressed in feet.
			If sus_bin(i) > 0 And Not ibQb(i) = ERRORCODE And di(i) >= 0.062 / 1000 / 0.3048 Then
				Qsprime_ib(i) = Qsprime(i) / ibQb(i)
				Zinc = 0.0001
				Zhi = 0
				Zlow = 5
				
				'Calculate the initial guess of Z values and then iterate to solve for actual Z values in the bottom of the do statement
				Zguess(i) = (-0.1465 * Math.Log(Qsprime_ib(i))) + 1.0844
				If Zguess(i) > 0 Then
					zerror = 9999
					' Bisection with Zlow starting at 5 and Zhi at 0: an overshoot moves Zhi to
					' the guess, otherwise Zlow moves, and the midpoint is tried next. It stops
					' when the squared mismatch is at most 0.0001, meaning |func1 − ratio| ≤ 0.01.
					Do While zerror > Zinc
						JJ1prime(i) = J1prime(Aprime, Zguess(i))
						JJ1dblprime(i) = J1Dblprime(Adblprime(i), Zguess(i))
						JJ2prime(i) = J2prime(Aprime, Zguess(i))
						JJ2dblprime(i) = J2Dblprime(Adblprime(i), Zguess(i))
						
						I1dblprime(i) = (0.216 * (Adblprime(i) ^ (Zguess(i) - 1)) / ((1 - Adblprime(i)) ^ Zguess(i)) * JJ1dblprime(i))
						I2dblprime(i) = (0.216 * (Adblprime(i) ^ (Zguess(i) - 1)) / ((1 - Adblprime(i)) ^ Zguess(i)) * JJ2dblprime(i))
						
						func1(i) = (I1dblprime(i) / JJ1dblprime(i)) * ((P * JJ1prime(i)) - JJ2prime(i))
						zerror = (func1(i) - Qsprime_ib(i)) ^ 2
						If zerror > Zinc Then
							If (func1(i) - Qsprime_ib(i)) > 0 Then
								Zhi = Zguess(i)
								Zguess(i) = (Zlow + Zhi) / 2
							Else
								Zlow = Zguess(i)
								Zguess(i) = (Zlow + Zhi) / 2
							End If
						End If
						
						
						' Exactly equal bounds are treated as failure; the function returns 2 at
						' once and later bins are left unprocessed.
						If Zlow = Zhi Then
							sstatusform.pnl1.Text = "Failed to converge on Z values ATTEMPTING TO CONTINUE"
							sstatusform.pnl2.Text = DateTime.Now.ToString()
							CALCERR = 2
							calculateMEP = CALCERR
							Exit Function
						End If
					Loop 
					
					If di(i) >= 0.062 / 1000 / 0.3048 Then
						
						' Only bins with both percentages at or above binpercenttolerance feed the
						' fit. Others keep their Z, rounded and marked with *, in Zcase1.
						If sus_bin(i) >= binpercenttolerance And bed_bin(i) >= binpercenttolerance Then
							' Redimensioning to the counter keeps UBound equal to the number of
							' stored points, with the top slot unused, and linear_curvefit takes
							' that as its count. With one point, UBound stays 1.
							ReDim Preserve Vs_log(zguess_ln_arraysize)
							ReDim Preserve Zguess_log(zguess_ln_arraysize)
							
							Vs_log(zguess_ln_arraysize - 1) = Math.Log10(Vs(i))
							Zguess_log(zguess_ln_arraysize - 1) = Math.Log10(Zguess(i))
							
							zguess_ln_arraysize = zguess_ln_arraysize + 1
							
							Zcase1(i) = "" 'Zcase1 notes the Z value used for curvefitting
						Else
							Zcase1(i) = CStr(Decimal.Round(CDec(Zguess(i)), 3)) & "*"
							
						End If
						
					End If
					
					
				Else
					Qsprime_ib(i) = ERRORCODE
					JJ1prime(i) = ERRORCODE
					JJ1dblprime(i) = ERRORCODE
					JJ2prime(i) = ERRORCODE
					JJ2dblprime(i) = ERRORCODE
					I1dblprime(i) = ERRORCODE
					I2dblprime(i) = ERRORCODE
					Zguess(i) = ERRORCODE
				End If
			Else
				Qsprime_ib(i) = ERRORCODE
				JJ1prime(i) = ERRORCODE
				JJ1dblprime(i) = ERRORCODE
				JJ2prime(i) = ERRORCODE
				JJ2dblprime(i) = ERRORCODE
				I1dblprime(i) = ERRORCODE
				I2dblprime(i) = ERRORCODE
				Zguess(i) = ERRORCODE
			End If
		Next 
		
		
		If (UBound(Vs_log) And UBound(Zguess_log)) > 1 Then 'at this point we know there's at least two values in the bed and suspended load arrays so we do a curvefit
			' The fit is log10 Z = yint + slope·log10 Vs, and a negative slope returns 1112 before
			' any loads are computed.
			Call linear_curvefit(Vs_log, Zguess_log, yint, slope)
			If slope < 0 Then
				calculateMEP = 1112
				Exit Function
			End If
		Else
			' With fewer than two points, code 1 skips the load computation and is returned.
			CALCERR = 1
		End If
		
		If CALCERR = 0 Then
			
			For i = 0 To numbins - 1
				
				func1(i) = ERRORCODE
				func2(i) = ERRORCODE
				func3(i) = ERRORCODE
				
				' For example, yint 1, slope 0.5 and Vs 0.04 give Zcalc = 10·0.2 = 2.
				Zcalc(i) = (10 ^ yint) * Vs(i) ^ slope
				bintextvalue = sus_bin(i) + bed_bin(i)
				
				If bintextvalue > 0 Then
					JJ1prime(i) = J1prime(Aprime, Zcalc(i))
					JJ1dblprime(i) = J1Dblprime(Adblprime(i), Zcalc(i))
					JJ2prime(i) = J2prime(Aprime, Zcalc(i))
					JJ2dblprime(i) = J2Dblprime(Adblprime(i), Zcalc(i))
					
					I1dblprime(i) = (0.216 * (Adblprime(i) ^ (Zcalc(i) - 1)) / ((1 - Adblprime(i)) ^ Zcalc(i)) * JJ1dblprime(i))
					I2dblprime(i) = (0.216 * (Adblprime(i) ^ (Zcalc(i) - 1)) / ((1 - Adblprime(i)) ^ Zcalc(i)) * JJ2dblprime(i))
				Else
					JJ1prime(i) = ERRORCODE
					JJ1dblprime(i) = ERRORCODE
					JJ2prime(i) = ERRORCODE
					JJ2dblprime(i) = ERRORCODE
					I1dblprime(i) = ERRORCODE
					I2dblprime(i) = ERRORCODE
				End If
				
				If Not I1dblprime(i) = ERRORCODE Then
					func1(i) = (I1dblprime(i) / JJ1dblprime(i)) * ((P * JJ1prime(i)) - JJ2prime(i))
					
				Else
					func1(i) = ERRORCODE
				End If
				
				
				If Qsprime(i) > 0 Then
					func2(i) = ((P * JJ1dblprime(i)) - JJ2dblprime(i)) / ((P * JJ1prime(i)) - JJ2prime(i))
				Else
					func2(i) = ERRORCODE
				End If
				
				If bed_bin(i) > 0 Then
					func3(i) = P * I1dblprime(i) - I2dblprime(i) + 1
				Else
					func3(i) = ERRORCODE
				End If
				
			Next 
			
			' Csxend ends as the index of the last bin that had Z solved and was used in the fit;
			' it starts at 0 on every call.
			For i = 0 To numbins - 1
				If Not ((Zguess(i) = ERRORCODE)) And Zcase1(i) = "" Then
					Csxend = i
				End If
			Next 
			
			' Bins below Csxend scale the measured suspended load by func2, and bins from Csxend
			' up scale ibQb by func3. An ERRORCODE factor gives 0.
			For i = 0 To numbins - 1
				If i < Csxend Then
					If Not func2(i) = ERRORCODE Then
						computedload(i) = func2(i) * Qsprime(i)
					Else
						computedload(i) = 0
					End If
				Else
					If func3(i) = ERRORCODE Then
						computedload(i) = 0
					Else
						computedload(i) = func3(i) * ibQb(i)
					End If
				End If
				
				' The totals are added to here and not reset in this function. The sand total
				' counts sizes of at least 0.0625 mm.
				sumtotal = sumtotal + computedload(i)
				
				If di(i) >= 0.0625 / 1000 / 0.3048 Then
					sandsumtotal = sandsumtotal + computedload(i)
				End If
				
				' A load at or beyond ±1e100 sets 1111; the loop still finishes, and 1111 is
				' returned.
				If computedload(i) >= 1.0E+100 Or computedload(i) <= -1.0E+100 Then
					CALCERR = 1111
					calculateMEP = CALCERR
				End If
			Next 
			
		End If
		
		calculateMEP = CALCERR
		Exit Function
ErrHandler: 
		sstatusform.pnl1.Text = "UNKNOWN ERROR ATTEMPTING TO CONTINUE"
		sstatusform.pnl2.Text = DateTime.Now.ToString()
		CALCERR = 199
		calculateMEP = CALCERR
		Exit Function
	End Function
	
	''' <summary>
	''' This is a rational fit whose numerator and denominator are polynomials in √(ks/δ) up to
	''' power 2.5; at 0 it gives −9.95.
	''' </summary>
	Private Function PLATE3(ByVal ks_delta As Single) As Object
		
100:    PLATE3 = (-9.95 + 75.3 * (ks_delta ^ 0.5) - 201.73 * ks_delta + 288.37 * (ks_delta ^ 1.5) - 195.25 * (ks_delta ^ 2) + 57.6 * (ks_delta ^ 2.5)) / (1 + 33.96 * (ks_delta ^ 0.5) - 139.12 * ks_delta + 237.35 * (ks_delta ^ 1.5) - 181 * (ks_delta ^ 2) + 56.7 * (ks_delta ^ 2.5))
	End Function
	
	''' <summary>
	''' This is a rational function in even powers of Aprime, with one of four coefficient sets
	''' chosen by the P band (&lt;6, &lt;9.5, &lt;12.5, otherwise). At Aprime 0 it returns n0, about
	''' 100.
	''' </summary>
	Private Function PLATE4(ByVal P As Single, ByVal Aprime As Single) As Object
		
		Dim n0, d1, n1, d2, n2, d3, n3, d4, n4, d5 As Double
		Dim x As Single = Aprime
		
		If P < 6 Then
			n0 = 100.00276
			d1 = -29.377655
			n1 = -2941.7857
			d2 = 2621.4804
			n2 = 265357.48
			d3 = 5407.2293
			n3 = 64219.084
			d4 = 157.44252
			n4 = -325482.24
			d5 = 1272.3173
		ElseIf P < 9.5 Then
			n0 = 100.09507
			d1 = 325.87335
			n1 = 30991.163
			d2 = 1201.2071
			n2 = 21184.178
			d3 = 1872.1073
			n3 = 211800.14
			d4 = 5759.3798
			n4 = -263775.36
			d5 = -2976.4496
		ElseIf P < 12.5 Then
			n0 = 100.19758
			d1 = 336.118
			n1 = 31425.833
			d2 = 444.29282
			n2 = -54359.859
			d3 = 15662.045
			n3 = 1566703.2
			d4 = 18936.498
			n4 = -1543898.1
			d5 = -5820.3167
		Else
			n0 = 100.30883
			d1 = 485.00453
			n1 = 45744.977
			d2 = 2934.5726
			n2 = 103307.39
			d3 = 7640.267
			n3 = 635604.51
			d4 = 11737.993
			n4 = -784215.44
			d5 = -3015.8073
		End If
		
100:    PLATE4 = (n0 + n1 * (x ^ 2) + n2 * (x ^ 4) + n3 * (x ^ 6) + n4 * (x ^ 8)) / (1 + d1 * (x ^ 2) + d2 * (x ^ 4) + d3 * (x ^ 6) + d4 * (x ^ 8) + d5 * (x ^ 10))
	End Function
	
	''' <summary>
	''' This is a right-endpoint sum of exp(−t²) in steps of 1e-5, scaled by 2/√π. Because the loop
	''' runs while lowerlimit ≤ upperlimit, the last sample can land one step past the limit. An
	''' argument of 5 takes about 500,000 steps.
	''' </summary>
	Private Function ERF(ByVal lowerlimit As Object, ByVal upperlimit As Object) As Object
		
		Dim stepsize, position, total As Double
		
110:    stepsize = 0.00001
120:    Do While lowerlimit <= upperlimit
130:        position = lowerlimit + stepsize
140:        lowerlimit = position
150:        total = total + Math.Exp(-(position ^ 2)) * stepsize
		Loop 
160:    ERF = (total * 2) / Math.Sqrt(Math.PI)
	End Function
	
	''' <summary>
	''' This is a rectangle sum of ((1−y)/y)^Z from Aprime + step up to 1, in steps of 1e-4.
	''' Starting one step in avoids y = 0 when Aprime is 0, and Aprime 0.01 gives about 9,900 terms.
	''' </summary>
	Public Function J1prime(ByVal Aprime As Double, ByVal Zguess As Double) As Object
		Dim stepsize, total, increment, position, limit As Double
		
110:    stepsize = 0.0001
120:    position = Aprime + stepsize
130:    limit = 1
		increment = 0
		total = 0
140:    Do Until position >= limit
150:        increment = (((1 - position) / position) ^ Zguess) * stepsize
160:        total = increment + total
170:        position = position + stepsize
		Loop 
        
190:    J1prime = total
	End Function
	
	''' <summary>
	''' It computes the same sum as J1prime and is called with the double-prime limit.
	''' </summary>
	Public Function J1Dblprime(ByVal ADblprime As Double, ByVal Zguess As Double) As Object
		Dim stepsize, total, increment, position, limit As Double
		
        
110:    stepsize = 0.0001
120:    position = ADblprime + stepsize
130:    limit = 1
		increment = 0
		total = 0
		
140:    Do Until position >= limit
150:        increment = (((1 - position) / position) ^ Zguess) * stepsize
160:        total = increment + total
170:        position = position + stepsize
		Loop 
        
190:    J1Dblprime = total
	End Function
	
	''' <summary>
	''' The integrand also carries ln y, which is negative on (0,1), so the sum is negated to give a
	''' positive value.
	''' </summary>
	Public Function J2prime(ByVal A2prime As Double, ByVal Zguess As Double) As Object
		Dim stepsize, total, increment, position, limit As Double
		
110:    stepsize = 0.0001
120:    position = A2prime + stepsize
130:    limit = 1
140:    total = 0
150:    increment = 0
160:    Do Until position >= limit
170:        increment = (((1 - position) / position) ^ Zguess) * Math.Log(position) * stepsize
180:        total = increment + total
190:        position = position + stepsize
		Loop 
		
210:    J2prime = -(total)
	End Function
	
	''' <summary>
	''' It computes the same sum as J2prime and is called with the double-prime limit.
	''' </summary>
	Public Function J2Dblprime(ByVal A2Dblprime As Double, ByVal Zguess As Double) As Object
		Dim stepsize, total, increment, position, limit As Double
		
110:    stepsize = 0.0001
120:    position = A2Dblprime + stepsize
130:    limit = 1
140:    total = 0
150:    increment = 0
160:    Do Until position >= limit
170:        increment = (((1 - position) / position) ^ Zguess) * Math.Log(position) * stepsize
180:        total = increment + total
190:        position = position + stepsize
		Loop 
		
210:    J2Dblprime = -(total)
	End Function
	
	''' <summary>
	''' This is a least-squares line y = afit + bfit·x over the first UBound(xarray) points. For
	''' example, points (0,1) and (1,3) give a denominator of 1, afit = 4 − 3 = 1 and bfit = −4 + 6
	''' = 2.
	''' </summary>
	Private Sub linear_curvefit(ByVal xarray As Object, ByVal yarray As Object, ByRef afit As Object, ByRef bfit As Object)
		
		Dim denominator, aval, bval As Double
		Dim sumx, sumx2, sumxy, sumy As Double
		Dim n, idx As Long
		
		
		n = UBound(xarray)
		
		sumx = 0
		sumx2 = 0
		sumxy = 0
		sumy = 0
		For idx = 0 To (n - 1)
			sumx = sumx + xarray(idx)
			sumx2 = sumx2 + xarray(idx) ^ 2
			sumy = sumy + yarray(idx)
			sumxy = sumxy + xarray(idx) * yarray(idx)
		Next idx
		
100:    denominator = n * sumx2 - sumx ^ 2
110:    aval = (sumx2 / denominator) * sumy - (sumx / denominator) * sumxy
120:    bval = (-sumx / denominator) * sumy + (n / denominator) * sumxy
130:    afit = aval
140:    bfit = bval
	End Sub
	
	''' <summary>
	''' The product is taken in Single, so 0.25 and 1 give 0.5.
	''' </summary>
	Public Function geometricaverage(ByVal value1 As Single, ByVal value2 As Single) As Object
		
100:    geometricaverage = Math.Sqrt(value1 * value2)
	End Function
End Module
