' Collects up to ten size bins as low and high bounds in millimetres, checks them, and hands them
' to the data input form and to shared arrays. Typing a high bound copies it into the next bin's
' low box, so the bins chain end to end. Done first checks that every filled box is numeric and
' that the bounds rise, and only if both checks pass does it rewrite all ten slots of ddatainput's
' labels and of di, LOWBINBOUND and HIGHBINBOUND. It then hides the dialog with an OK result. Exit
' stops the whole program.
Option Strict Off
Option Explicit On
''' <summary>
''' Every handler names its controls directly as txt_size0 to txt_size9, so adding a bin means
''' adding a box pair, a numeric check, an order check, an output block and a copy handler.
''' </summary>
Public Class AlternativeSizes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Runs no setup, so the boxes open with their designer text or with whatever was entered
    ''' before the form was last hidden.
    ''' </summary>
    Private Sub AlternativeSizes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this dialog, so nothing entered here
    ''' reaches ddatainput or the shared arrays.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        End

    End Sub

    ''' <summary>
    ''' Done works in two passes: it validates into error_code without changing anything, then
    ''' either reports the first kind of error found or writes every bin slot and closes the dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' 0 means no problem found, 1 means non-numeric text, and 2 means bounds out of order.
        Dim error_code As Long
        Dim upperbound As Single 'current higher size boundary
        Dim lowerbound As Single 'current lower size boundary

        error_code = 0

        ' The boxes are read through aaltsize rather than Me, so the checks see the entries of
        ' whatever form that name refers to.
        With aaltsize

            'error check - is grainsize numeric
            If Not IsNumeric(.txt_size0_low.Text) And .txt_size0_low.Text <> "" Then error_code = 1
            ' An empty box passes this check, because it only fails when the text is non-empty and
            ' not numeric. Both sides of And are always evaluated, and neither side can throw
            ' here.
            If Not IsNumeric(.txt_size0_high.Text) And .txt_size0_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size1_high.Text) And .txt_size1_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size2_high.Text) And .txt_size2_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size3_high.Text) And .txt_size3_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size4_high.Text) And .txt_size4_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size5_high.Text) And .txt_size5_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size6_high.Text) And .txt_size6_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size7_high.Text) And .txt_size7_high.Text <> "" Then error_code = 1
            If Not IsNumeric(.txt_size8_high.Text) And .txt_size8_high.Text <> "" Then error_code = 1
            ' Only txt_size0_low and the ten high boxes are tested, because the lows of bins 1 to
            ' 9 are filled by copying the previous high in the TextChanged handlers below.
            If Not IsNumeric(.txt_size9_high.Text) And .txt_size9_high.Text <> "" Then error_code = 1

            'error check - are size boundaries in order
            If error_code <> 1 Then

                ' The first low is compared with the first high, then consecutive high bounds.
                ' An empty previous high counts as 0, so the next value always passes. An empty
                ' current high skips its test. Equal neighbours pass because the test is
                ' strict. For example, highs 1, 2, "", 4 pass, since 4 is compared with 0.
                If .txt_size0_high.Text <> "" Then upperbound = CSng(.txt_size0_high.Text) Else upperbound = 0
                If .txt_size0_low.Text <> "" Then lowerbound = CSng(.txt_size0_low.Text) Else lowerbound = 0
                ' The typed low of bin 0 is the only low used in the order check. For example, low
                ' 2 and high 1 gives 1 < 2 and code 2. An empty low counts as 0, so a negative
                ' high such as -1 also fails.
                If upperbound < lowerbound And .txt_size0_high.Text <> "" Then error_code = 2

                ' error_code is only ever set to 2 in this block and never cleared, so one failing
                ' pair decides the result even if every later pair passes.
                If .txt_size1_high.Text <> "" Then upperbound = CSng(.txt_size1_high.Text) Else upperbound = 0
                If .txt_size0_high.Text <> "" Then lowerbound = CSng(.txt_size0_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size1_high.Text <> "" Then error_code = 2

                If .txt_size2_high.Text <> "" Then upperbound = CSng(.txt_size2_high.Text) Else upperbound = 0
                If .txt_size1_high.Text <> "" Then lowerbound = CSng(.txt_size1_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size2_high.Text <> "" Then error_code = 2

                If .txt_size3_high.Text <> "" Then upperbound = CSng(.txt_size3_high.Text) Else upperbound = 0
                If .txt_size2_high.Text <> "" Then lowerbound = CSng(.txt_size2_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size3_high.Text <> "" Then error_code = 2

                If .txt_size4_high.Text <> "" Then upperbound = CSng(.txt_size4_high.Text) Else upperbound = 0
                If .txt_size3_high.Text <> "" Then lowerbound = CSng(.txt_size3_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size4_high.Text <> "" Then error_code = 2

                If .txt_size5_high.Text <> "" Then upperbound = CSng(.txt_size5_high.Text) Else upperbound = 0
                If .txt_size4_high.Text <> "" Then lowerbound = CSng(.txt_size4_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size5_high.Text <> "" Then error_code = 2

                If .txt_size6_high.Text <> "" Then upperbound = CSng(.txt_size6_high.Text) Else upperbound = 0
                If .txt_size5_high.Text <> "" Then lowerbound = CSng(.txt_size5_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size6_high.Text <> "" Then error_code = 2

                If .txt_size7_high.Text <> "" Then upperbound = CSng(.txt_size7_high.Text) Else upperbound = 0
                If .txt_size6_high.Text <> "" Then lowerbound = CSng(.txt_size6_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size7_high.Text <> "" Then error_code = 2

                If .txt_size8_high.Text <> "" Then upperbound = CSng(.txt_size8_high.Text) Else upperbound = 0
                If .txt_size7_high.Text <> "" Then lowerbound = CSng(.txt_size7_high.Text) Else lowerbound = 0
                If upperbound < lowerbound And .txt_size8_high.Text <> "" Then error_code = 2

                If .txt_size9_high.Text <> "" Then upperbound = CSng(.txt_size9_high.Text) Else upperbound = 0
                If .txt_size8_high.Text <> "" Then lowerbound = CSng(.txt_size8_high.Text) Else lowerbound = 0
                ' This is the last pair, because no bin follows bin 9 and txt_size9_high feeds
                ' nothing.
                If upperbound < lowerbound And .txt_size9_high.Text <> "" Then error_code = 2
            End If

        End With

        ' Code 1 wins over code 2 because the order block is skipped once a non-numeric entry is
        ' found. Skipping it also keeps CSng from being given non-numeric text. On either error
        ' the form stays open with its entries, so the user can correct them and press Done again.
        If error_code = 1 Then
            MsgBox("ERROR: Non-numeric value entered for grainsize")
        ElseIf error_code = 2 Then
            MsgBox("ERROR: Bin sizes out of order")
        Else

            ' The bins are numbered 0 to 9 in the text boxes and arrays but 1 to 10 in the
            ' ddatainput label names, so bin i writes lab_bed(i+1), lab_sus(i+1) and
            ' lab_trans(i+1).
            With ddatainput

                ' A bin is filled only when both its boxes hold text. For bins 1 to 9 this means
                ' the previous high and the bin's own high are both filled. For example, with
                ' highs 1, 2, "", 4 the third bin is cleared, and so is the fourth, because its
                ' copied low is empty even though its high is 4.
                If aaltsize.txt_size0_low.Text <> "" And aaltsize.txt_size0_high.Text <> "" Then

                    ' All three labels show the raw typed text joined by " - ". For example, "0.5"
                    ' and "2" display as "0.5 - 2", without reformatting or units.
                    .lab_bed1.Text = aaltsize.txt_size0_low.Text & " - " & aaltsize.txt_size0_high.Text
                    .lab_sus1.Text = aaltsize.txt_size0_low.Text & " - " & aaltsize.txt_size0_high.Text
                    .lab_trans1.Text = aaltsize.txt_size0_low.Text & " - " & aaltsize.txt_size0_high.Text

                    ' Both bounds go from millimetres to feet before the call: /1000 gives
                    ' metres, then /0.3048 gives feet. For example, 0.5 mm gives about
                    ' 0.001640 ft and 2 mm gives about 0.006562 ft.
                    di(0) = calculations.geometricaverage((CDbl(aaltsize.txt_size0_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size0_high.Text) / 1000) / 0.3048)
                    ' Unlike di, the bounds are stored as the typed millimetre values, narrowed to
                    ' Single and not converted to feet.
                    LOWBINBOUND(0) = CSng(aaltsize.txt_size0_low.Text)
                    HIGHBINBOUND(0) = CSng(aaltsize.txt_size0_high.Text)

                Else
                    .lab_bed1.Text = ""
                    .lab_sus1.Text = ""
                    .lab_trans1.Text = ""

                    ' di = -1 and zero bounds mark an empty slot. Every slot is rewritten on each
                    ' successful Done, so a bin cleared since the last Done is also cleared in the
                    ' shared arrays and labels.
                    di(0) = -1
                    LOWBINBOUND(0) = 0
                    HIGHBINBOUND(0) = 0

                End If

                ' The low of bin 1 normally mirrors txt_size0_high through
                ' txt_size0_high_TextChanged, so this block follows the bin 0 high as well as its
                ' own high.
                If aaltsize.txt_size1_low.Text <> "" And aaltsize.txt_size1_high.Text <> "" Then

                    .lab_bed2.Text = aaltsize.txt_size1_low.Text & " - " & aaltsize.txt_size1_high.Text
                    .lab_sus2.Text = aaltsize.txt_size1_low.Text & " - " & aaltsize.txt_size1_high.Text
                    .lab_trans2.Text = aaltsize.txt_size1_low.Text & " - " & aaltsize.txt_size1_high.Text

                    ' Uses the same millimetre-to-feet conversion of both bounds as bin 0 before
                    ' the call. The same holds for every later bin.
                    di(1) = calculations.geometricaverage((CDbl(aaltsize.txt_size1_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size1_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(1) = CSng(aaltsize.txt_size1_low.Text)
                    HIGHBINBOUND(1) = CSng(aaltsize.txt_size1_high.Text)

                Else
                    .lab_bed2.Text = ""
                    .lab_sus2.Text = ""
                    .lab_trans2.Text = ""

                    di(1) = -1
                    LOWBINBOUND(1) = 0
                    HIGHBINBOUND(1) = 0

                End If

                ' Fills or clears bin 2 by the same rules as bin 0, with its low copied from bin
                ' 1's high.
                If aaltsize.txt_size2_low.Text <> "" And aaltsize.txt_size2_high.Text <> "" Then

                    .lab_bed3.Text = aaltsize.txt_size2_low.Text & " - " & aaltsize.txt_size2_high.Text
                    .lab_sus3.Text = aaltsize.txt_size2_low.Text & " - " & aaltsize.txt_size2_high.Text
                    .lab_trans3.Text = aaltsize.txt_size2_low.Text & " - " & aaltsize.txt_size2_high.Text

                    di(2) = calculations.geometricaverage((CDbl(aaltsize.txt_size2_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size2_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(2) = CSng(aaltsize.txt_size2_low.Text)
                    HIGHBINBOUND(2) = CSng(aaltsize.txt_size2_high.Text)

                Else
                    .lab_bed3.Text = ""
                    .lab_sus3.Text = ""
                    .lab_trans3.Text = ""

                    di(2) = -1
                    LOWBINBOUND(2) = 0
                    HIGHBINBOUND(2) = 0

                End If

                ' Fills or clears bin 3 by the same rules as bin 0, with its low copied from bin
                ' 2's high.
                If aaltsize.txt_size3_low.Text <> "" And aaltsize.txt_size3_high.Text <> "" Then

                    .lab_bed4.Text = aaltsize.txt_size3_low.Text & " - " & aaltsize.txt_size3_high.Text
                    .lab_sus4.Text = aaltsize.txt_size3_low.Text & " - " & aaltsize.txt_size3_high.Text
                    .lab_trans4.Text = aaltsize.txt_size3_low.Text & " - " & aaltsize.txt_size3_high.Text

                    di(3) = calculations.geometricaverage((CDbl(aaltsize.txt_size3_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size3_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(3) = CSng(aaltsize.txt_size3_low.Text)
                    HIGHBINBOUND(3) = CSng(aaltsize.txt_size3_high.Text)

                Else
                    .lab_bed4.Text = ""
                    .lab_sus4.Text = ""
                    .lab_trans4.Text = ""

                    di(3) = -1
                    LOWBINBOUND(3) = 0
                    HIGHBINBOUND(3) = 0

                End If

                ' Fills or clears bin 4 by the same rules as bin 0, with its low copied from bin
                ' 3's high.
                If aaltsize.txt_size4_low.Text <> "" And aaltsize.txt_size4_high.Text <> "" Then

                    .lab_bed5.Text = aaltsize.txt_size4_low.Text & " - " & aaltsize.txt_size4_high.Text
                    .lab_sus5.Text = aaltsize.txt_size4_low.Text & " - " & aaltsize.txt_size4_high.Text
                    .lab_trans5.Text = aaltsize.txt_size4_low.Text & " - " & aaltsize.txt_size4_high.Text

                    di(4) = calculations.geometricaverage((CDbl(aaltsize.txt_size4_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size4_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(4) = CSng(aaltsize.txt_size4_low.Text)
                    HIGHBINBOUND(4) = CSng(aaltsize.txt_size4_high.Text)

                Else
                    .lab_bed5.Text = ""
                    .lab_sus5.Text = ""
                    .lab_trans5.Text = ""

                    di(4) = -1
                    LOWBINBOUND(4) = 0
                    HIGHBINBOUND(4) = 0

                End If

                ' Fills or clears bin 5 by the same rules as bin 0, with its low copied from bin
                ' 4's high.
                If aaltsize.txt_size5_low.Text <> "" And aaltsize.txt_size5_high.Text <> "" Then

                    .lab_bed6.Text = aaltsize.txt_size5_low.Text & " - " & aaltsize.txt_size5_high.Text
                    .lab_sus6.Text = aaltsize.txt_size5_low.Text & " - " & aaltsize.txt_size5_high.Text
                    .lab_trans6.Text = aaltsize.txt_size5_low.Text & " - " & aaltsize.txt_size5_high.Text

                    di(5) = calculations.geometricaverage((CDbl(aaltsize.txt_size5_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size5_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(5) = CSng(aaltsize.txt_size5_low.Text)
                    HIGHBINBOUND(5) = CSng(aaltsize.txt_size5_high.Text)

                Else
                    .lab_bed6.Text = ""
                    .lab_sus6.Text = ""
                    .lab_trans6.Text = ""

                    di(5) = -1
                    LOWBINBOUND(5) = 0
                    HIGHBINBOUND(5) = 0

                End If

                ' Fills or clears bin 6 by the same rules as bin 0, with its low copied from bin
                ' 5's high.
                If aaltsize.txt_size6_low.Text <> "" And aaltsize.txt_size6_high.Text <> "" Then

                    .lab_bed7.Text = aaltsize.txt_size6_low.Text & " - " & aaltsize.txt_size6_high.Text
                    .lab_sus7.Text = aaltsize.txt_size6_low.Text & " - " & aaltsize.txt_size6_high.Text
                    .lab_trans7.Text = aaltsize.txt_size6_low.Text & " - " & aaltsize.txt_size6_high.Text

                    di(6) = calculations.geometricaverage((CDbl(aaltsize.txt_size6_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size6_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(6) = CSng(aaltsize.txt_size6_low.Text)
                    HIGHBINBOUND(6) = CSng(aaltsize.txt_size6_high.Text)

                Else
                    .lab_bed7.Text = ""
                    .lab_sus7.Text = ""
                    .lab_trans7.Text = ""

                    di(6) = -1
                    LOWBINBOUND(6) = 0
                    HIGHBINBOUND(6) = 0

                End If

                ' Fills or clears bin 7 by the same rules as bin 0, with its low copied from bin
                ' 6's high.
                If aaltsize.txt_size7_low.Text <> "" And aaltsize.txt_size7_high.Text <> "" Then

                    .lab_bed8.Text = aaltsize.txt_size7_low.Text & " - " & aaltsize.txt_size7_high.Text
                    .lab_sus8.Text = aaltsize.txt_size7_low.Text & " - " & aaltsize.txt_size7_high.Text
                    .lab_trans8.Text = aaltsize.txt_size7_low.Text & " - " & aaltsize.txt_size7_high.Text

                    di(7) = calculations.geometricaverage((CDbl(aaltsize.txt_size7_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size7_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(7) = CSng(aaltsize.txt_size7_low.Text)
                    HIGHBINBOUND(7) = CSng(aaltsize.txt_size7_high.Text)

                Else
                    .lab_bed8.Text = ""
                    .lab_sus8.Text = ""
                    .lab_trans8.Text = ""

                    di(7) = -1
                    LOWBINBOUND(7) = 0
                    HIGHBINBOUND(7) = 0

                End If

                ' Fills or clears bin 8 by the same rules as bin 0, with its low copied from bin
                ' 7's high.
                If aaltsize.txt_size8_low.Text <> "" And aaltsize.txt_size8_high.Text <> "" Then

                    .lab_bed9.Text = aaltsize.txt_size8_low.Text & " - " & aaltsize.txt_size8_high.Text
                    .lab_sus9.Text = aaltsize.txt_size8_low.Text & " - " & aaltsize.txt_size8_high.Text
                    .lab_trans9.Text = aaltsize.txt_size8_low.Text & " - " & aaltsize.txt_size8_high.Text

                    di(8) = calculations.geometricaverage((CDbl(aaltsize.txt_size8_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size8_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(8) = CSng(aaltsize.txt_size8_low.Text)
                    HIGHBINBOUND(8) = CSng(aaltsize.txt_size8_high.Text)

                Else
                    .lab_bed9.Text = ""
                    .lab_sus9.Text = ""
                    .lab_trans9.Text = ""

                    di(8) = -1
                    LOWBINBOUND(8) = 0
                    HIGHBINBOUND(8) = 0

                End If

                ' This is the last slot, with index 9 in the arrays and label 10 on ddatainput.
                ' Its low comes from txt_size8_high.
                If aaltsize.txt_size9_low.Text <> "" And aaltsize.txt_size9_high.Text <> "" Then

                    .lab_bed10.Text = aaltsize.txt_size9_low.Text & " - " & aaltsize.txt_size9_high.Text
                    .lab_sus10.Text = aaltsize.txt_size9_low.Text & " - " & aaltsize.txt_size9_high.Text
                    .lab_trans10.Text = aaltsize.txt_size9_low.Text & " - " & aaltsize.txt_size9_high.Text

                    di(9) = calculations.geometricaverage((CDbl(aaltsize.txt_size9_low.Text) / 1000) / 0.3048, (CDbl(aaltsize.txt_size9_high.Text) / 1000) / 0.3048)
                    LOWBINBOUND(9) = CSng(aaltsize.txt_size9_low.Text)
                    HIGHBINBOUND(9) = CSng(aaltsize.txt_size9_high.Text)

                Else
                    .lab_bed10.Text = ""
                    .lab_sus10.Text = ""
                    .lab_trans10.Text = ""

                    di(9) = -1
                    LOWBINBOUND(9) = 0
                    HIGHBINBOUND(9) = 0

                End If

            End With

            ' Hide keeps this form instance and its entries, so reopening the dialog shows the
            ' last bins entered, and the DialogResult ends its ShowDialog. Only a successful Done
            ' reaches this point.
            aaltsize.Hide()
            aaltsize.DialogResult = DialogResult.OK

        End If

    End Sub

    ''' <summary>
    ''' Each high box copies its text into the next bin's low on every keystroke, so adjacent bins
    ''' share a boundary. The copy overwrites anything typed directly into the low box, so an edit
    ''' to lows 1 to 9 is lost the next time the previous high changes. Clearing a high also clears
    ''' the next low.
    ''' </summary>
    Private Sub txt_size0_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size0_high.TextChanged

        txt_size1_low.Text = txt_size0_high.Text

    End Sub

    Private Sub txt_size1_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size1_high.TextChanged

        ' Keeps txt_size2_low equal to txt_size1_high, so bin 2 starts where bin 1 ends.
        txt_size2_low.Text = txt_size1_high.Text

    End Sub

    Private Sub txt_size2_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size2_high.TextChanged

        ' Keeps txt_size3_low equal to txt_size2_high.
        txt_size3_low.Text = txt_size2_high.Text

    End Sub

    Private Sub txt_size3_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size3_high.TextChanged

        ' Keeps txt_size4_low equal to txt_size3_high.
        txt_size4_low.Text = txt_size3_high.Text

    End Sub

    Private Sub txt_size4_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size4_high.TextChanged

        ' Keeps txt_size5_low equal to txt_size4_high.
        txt_size5_low.Text = txt_size4_high.Text

    End Sub

    Private Sub txt_size5_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size5_high.TextChanged

        ' Keeps txt_size6_low equal to txt_size5_high.
        txt_size6_low.Text = txt_size5_high.Text

    End Sub

    Private Sub txt_size6_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size6_high.TextChanged

        ' Keeps txt_size7_low equal to txt_size6_high.
        txt_size7_low.Text = txt_size6_high.Text

    End Sub

    Private Sub txt_size7_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size7_high.TextChanged

        ' Keeps txt_size8_low equal to txt_size7_high.
        txt_size8_low.Text = txt_size7_high.Text

    End Sub

    Private Sub txt_size8_high_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_size8_high.TextChanged

        ' This is the last link in the chain. txt_size9_high has no copy handler because no tenth
        ' low box exists to receive it.
        txt_size9_low.Text = txt_size8_high.Text

    End Sub

End Class
