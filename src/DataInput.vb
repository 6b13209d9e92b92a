' Form code that exits the program, closes the ddatainput form, fills its text boxes with a fixed
' sample set, or opens aaltsize modally, each from one button.
Partial Public Class DataInput

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub DataInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' End stops the whole program at once, so no form's closing events run; Button2 closes only
    ''' ddatainput.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        End

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ddatainput.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        With ddatainput
            ' Numbers reach Text by implicit conversion to strings, and each click overwrites
            ' whatever the user typed.
            .txt_gravity.Text = 32.17
            .txt_gammaw.Text = 62.4
            .txt_gammas.Text = 165
            .txt_dn.Text = 0.3
            .txt_Q.Text = 138
            .txt_Vavg.Text = 1.62
            .txt_h.Text = 1.2
            .txt_W.Text = 73
            .txt_T.Text = 75.2
            .txt_Cs.Text = 100
            .txt_d65.Text = 0.273
            .txt_d35.Text = 0.182
            .txt_ds.Text = 1.2

            ' The ten bed percentages sum to 100 (1+11+49+26+8+2+0+1+2+0).
            .txt_bed1.Text = 1
            .txt_bed2.Text = 11
            .txt_bed3.Text = 49
            .txt_bed4.Text = 26
            .txt_bed5.Text = 8
            .txt_bed6.Text = 2
            .txt_bed7.Text = 0
            .txt_bed8.Text = 1
            .txt_bed9.Text = 2
            .txt_bed10.Text = 0

            ' The suspended percentages also sum to 100 (48+11+38+3), with entries five to ten at
            ' zero.
            .txt_sus1.Text = 48
            .txt_sus2.Text = 11
            .txt_sus3.Text = 38
            .txt_sus4.Text = 3
            .txt_sus5.Text = 0
            .txt_sus6.Text = 0
            .txt_sus7.Text = 0
            .txt_sus8.Text = 0
            .txt_sus9.Text = 0
            .txt_sus10.Text = 0
        End With
    End Sub

    ''' <summary>
    ''' ShowDialog blocks this handler until aaltsize closes.
    ''' </summary>
    Private Sub but_altsizes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_altsizes.Click
        aaltsize.ShowDialog()

    End Sub

    Private Sub rch_sampledate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rch_sampledate.TextChanged

    End Sub

End Class
