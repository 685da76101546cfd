' Resets a status form to a neutral starting state before any live values are shown. InitDisplay
' puts placeholder dashes or masked date and time patterns in the value labels. It copies the
' input and relay captions from InputStr and OutputStr onto their labels, and gives the input and
' relay pictures their default images. It then hides several list boxes and labels, disables
' Panel2 and loads gray or default images into the diagram pictures. The caption arrays must be
' filled before InitDisplay runs, because it copies whatever they hold at that moment.
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Five captions, indexes 0 to 4. InitDisplay copies them in index order onto Label56, Label66,
    ''' Label55, Label54 and Label53, so the label numbers do not follow the input order.
    ''' </summary>
    Dim InputStr(4) As String
    ''' <summary>
    ''' Four captions, indexes 0 to 3. InitDisplay copies them in index order onto Label42, Label21,
    ''' Label22 and Label23.
    ''' </summary>
    Dim OutputStr(3) As String

    ''' <summary>
    ''' WithEvents lets any member of this class with a Handles clause receive these controls'
    ''' events; Friend makes the controls reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label


    ''' <summary>
    ''' Only assigns display properties and makes one call to SetInitEngineStrongInfo; no values are
    ''' read from any device. Running it again puts the same controls back into the same blank
    ''' state.
    ''' </summary>
    Private Sub InitDisplay()
        Label9.Text = "- - -"
        Label10.Text = "- - -"

        Label11.Text = "- - -"
        ' Called after Label9, Label10 and Label11 are blanked and before Label32 to Label34, so
        ' it runs partway through the reset rather than at either end.
        SetInitEngineStrongInfo()

        Label32.Text = "- - -"
        Label33.Text = "- - -"
        Label34.Text = "- - -"

        ' The captions are copied, not linked, so a later change to InputStr is not shown until
        ' this routine runs again.
        Label56.Text = InputStr(0)  '开入1
        Label66.Text = InputStr(1)  '开入2
        Label55.Text = InputStr(2)  '开入3
        Label54.Text = InputStr(3)  '开入4
        Label53.Text = InputStr(4)  '开入5

        ' Each of the five input pictures starts with the same image, whatever the real input
        ' state is.
        PictureBox1.Image = My.Resources.开关_断      '开入1
        PictureBox2.Image = My.Resources.开关_断      '开入2
        PictureBox3.Image = My.Resources.开关_断      '开入3
        PictureBox4.Image = My.Resources.开关_断      '开入4
        PictureBox5.Image = My.Resources.开关_断      '开入5

        Label42.Text = OutputStr(0)  '继电器1
        Label21.Text = OutputStr(1)  '继电器2
        Label22.Text = OutputStr(2)  '继电器3
        Label23.Text = OutputStr(3)  '继电器4

        ' Each relay indicator, and the three pictures set further down, starts with the
        ' Green_Ulight image.
        PictureBox14.Image = My.Resources.Green_Ulight   '继电器1
        PictureBox15.Image = My.Resources.Green_Ulight   '继电器2
        PictureBox16.Image = My.Resources.Green_Ulight   '继电器3
        PictureBox17.Image = My.Resources.Green_Ulight   '继电器4

        Label91.Text = "- - -"
        Label92.Text = "- - -"
        Label90.Text = "- - -"

        PictureBox30.Image = My.Resources.Green_Ulight
        PictureBox31.Image = My.Resources.Green_Ulight
        PictureBox32.Image = My.Resources.Green_Ulight

        ' The X characters keep the usual date and time layout on screen until a real value
        ' replaces them.
        Label118.Text = "XX-XX-XX"
        Label120.Text = "XX:XX:XX"

        Label15.Text = "- - -"
        Label20.Text = "- - -"
        Label24.Text = "- - -"

        ' These controls stay hidden after the reset; nothing in this routine shows them again.
        Label43.Visible = False
        ListBox1.Visible = False
        Label46.Visible = False

        Label31.Visible = False
        ListBox4.Visible = False


        ' Disabling the panel also blocks input to every control placed inside it, until Enabled
        ' is set back to True.
        Panel2.Enabled = False
        ' The diagram pictures are given gray resource images as their starting state.
        PictureBox10.Image = My.Resources.load_gray
        PictureBox11.Image = My.Resources.mains_CO_gray
        PictureBox12.Image = My.Resources.gem_CO_gray
        PictureBox18.Image = My.Resources.main_gray
        PictureBox19.Image = My.Resources.gen_gray
        PictureBox38.Image = My.Resources.Load_6110_Gray
        ' PictureBox37 and PictureBox36 are given the Close and Open images rather than gray ones.
        PictureBox37.Image = My.Resources.Close
        PictureBox36.Image = My.Resources.Open
        PictureBox34.Image = My.Resources.gen_gray
        ' These four pictures get their own images (_auto, start, manual, _stop) and do not change
        ' with the panel's state.
        PictureBox6.Image = My.Resources._auto
        PictureBox7.Image = My.Resources.start
        PictureBox8.Image = My.Resources.manual
        PictureBox9.Image = My.Resources._stop
        ' All three pictures are given the same gray LED image.
        PictureBox20.Image = My.Resources.Led_Q_gray
        PictureBox21.Image = My.Resources.Led_Q_gray
        PictureBox22.Image = My.Resources.Led_Q_gray
        Label30.Visible = False
    End Sub


End Class
