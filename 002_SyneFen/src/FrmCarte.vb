Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Map window that lists departments 01 to 95 as clickable labels placed over the form's background
''' image. A click writes an index into the main window's location list and hides this form, so the
''' caller reads the choice from that list, not from here.
''' </summary>
Friend Class FrmCarte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates every label and Panel1, so it must run before any handler can
    ''' reference them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        ' The base Form constructor runs first, so the Form's own setup is complete before
        ' InitializeComponent adds the labels, Command1 and Panel1 to its Controls collection.
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closes the map without touching the main window's selection. The form is hidden, not
    ''' disposed, so the same instance can be shown again.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' If the map was opened with ShowDialog, hiding it ends that call, so the caller resumes
        ' with its list selection unchanged. If it was opened with Show, the caller is not waiting
        ' and simply sees the map disappear.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Load is raised only before the form's first display. Every exit path uses Hide, so later
    ''' showings reuse the texts set here.
    ''' </summary>
    Private Sub FrmCarte_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any error during translation is shown by the handler below, and the form still opens
        ' with its designer texts.
        On Error GoTo Erreur

        ' All four recognised languages make the same call, and the language-specific texts come
        ' from culture. A Langage value that matches none of them leaves the French designer texts
        ' in place.
        If Langage = "Français" Then
            ' LoadTanslation receives this form instance and the shared culture value. The texts
            ' it writes depend on culture, so Langage here only decides whether the call happens
            ' at all. The test is plain string equality, so "Francais" written without the cedilla
            ' matches no branch and no translation is loaded.
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            ' Reached only when Langage is exactly "Anglais". A value with a trailing space or
            ' another spelling fails this test and goes on to the next one.
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            ' Every branch has the same body, so the order of these tests does not change the
            ' outcome. Adding a language means adding one more ElseIf with the same call.
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            ' A Langage of Nothing compares as an empty string in VB, so it fails all four tests
            ' and reaches End If without a call, rather than raising an error.
            LoadTanslation(Me, culture)
        End If

        ' Without this exit, the normal path would fall through into the error message.
        Exit Sub
' Reached only through the On Error jump, so Err still describes the failure raised by
' LoadTanslation or by one of the comparisons. After the message the handler ends normally, so
' Load completes and the form goes on to display.
Erreur:
        ' The message shows the error number and description separated by " - ", with textVersion
        ' as the box title.
        MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)
    End Sub

    ''' <summary>
    ''' Every label handler follows one rule: Label1_NN selects index NN, which is the displayed
    ''' department number minus one. For example, Label1_00 shows "01" and selects 0, and Label1_19
    ''' shows "20" and selects 19. cboLocalisation must therefore list the departments in numeric
    ''' order from 01 and hold at least 95 entries. An index past its item count raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub Label1_00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_00.Click
        ' The selection is set before hiding, so any SelectedIndexChanged handling on the main
        ' window runs while the map is still on screen.
        FrmPrincipale.cboLocalisation.SelectedIndex = 0
        ' Hide keeps this instance alive, so the map can be shown again without being rebuilt and
        ' without running Load again.
        Me.Hide()
    End Sub


    Private Sub Label1_01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_01.Click
        ' Index 1 is the second entry. Each handler writes a fixed number and never reads the
        ' current selection, so a click always overwrites an earlier choice, including one made
        ' directly in the main window.
        FrmPrincipale.cboLocalisation.SelectedIndex = 1
        Me.Hide()
    End Sub


    Private Sub Label1_02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_02.Click
        ' These handlers have no On Error. If this assignment throws because the list holds fewer
        ' than three items, Hide on the next line is never reached and the map stays open.
        FrmPrincipale.cboLocalisation.SelectedIndex = 2
        Me.Hide()
    End Sub


    Private Sub Label1_03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_03.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 3
        Me.Hide()
    End Sub


    Private Sub Label1_04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_04.Click
        ' FrmPrincipale is reached by name, so the choice goes to whatever object that name refers
        ' to. That object is not necessarily the form that opened the map.
        FrmPrincipale.cboLocalisation.SelectedIndex = 4
        Me.Hide()
    End Sub


    Private Sub Label1_05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_05.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 5
        Me.Hide()
    End Sub


    Private Sub Label1_06_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_06.Click
        ' Index 6 needs at least seven items. With exactly six items, at indices 0 to 5, this
        ' click raises ArgumentOutOfRangeException.
        FrmPrincipale.cboLocalisation.SelectedIndex = 6
        Me.Hide()
    End Sub


    Private Sub Label1_07_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_07.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 7
        Me.Hide()
    End Sub


    Private Sub Label1_08_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_08.Click
        ' The map never reads cboLocalisation. When it is shown again, nothing on it marks index 8
        ' or any other entry as the current choice.
        FrmPrincipale.cboLocalisation.SelectedIndex = 8
        Me.Hide()
    End Sub


    Private Sub Label1_09_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_09.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 9
        Me.Hide()
    End Sub


    Private Sub Label1_10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_10.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 10
        Me.Hide()
    End Sub


    Private Sub Label1_11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_11.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 11
        Me.Hide()
    End Sub


    Private Sub Label1_12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_12.Click
        ' Index 12 is the thirteenth entry, since the list counts from zero: entry number = index
        ' + 1.
        FrmPrincipale.cboLocalisation.SelectedIndex = 12
        Me.Hide()
    End Sub


    Private Sub Label1_13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_13.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 13
        Me.Hide()
    End Sub


    Private Sub Label1_14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_14.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 14
        Me.Hide()
    End Sub


    Private Sub Label1_15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_15.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 15
        Me.Hide()
    End Sub


    Private Sub Label1_16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_16.Click
        ' Only the index crosses between the forms. Inserting or reordering entries in
        ' cboLocalisation therefore changes which entry index 16 picks, with no error raised.
        FrmPrincipale.cboLocalisation.SelectedIndex = 16
        Me.Hide()
    End Sub


    Private Sub Label1_17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_17.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 17
        Me.Hide()
    End Sub


    Private Sub Label1_18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_18.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 18
        Me.Hide()
    End Sub


    Private Sub Label1_19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_19.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 19
        Me.Hide()
    End Sub


    Private Sub Label1_20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_20.Click
        ' Each index from 0 to 94 has exactly one handler in this class, so no two labels select
        ' the same entry. Here index 20 is the twenty-first.
        FrmPrincipale.cboLocalisation.SelectedIndex = 20
        Me.Hide()
    End Sub


    Private Sub Label1_21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_21.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 21
        Me.Hide()
    End Sub


    Private Sub Label1_22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_22.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 22
        Me.Hide()
    End Sub


    Private Sub Label1_23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_23.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 23
        Me.Hide()
    End Sub


    Private Sub Label1_24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_24.Click
        ' Index 24 needs a list of at least 25 items. An empty list makes every handler throw,
        ' including the one writing index 0.
        FrmPrincipale.cboLocalisation.SelectedIndex = 24
        Me.Hide()
    End Sub


    Private Sub Label1_25_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_25.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 25
        Me.Hide()
    End Sub


    Private Sub Label1_26_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_26.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 26
        Me.Hide()
    End Sub


    Private Sub Label1_27_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_27.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 27
        Me.Hide()
    End Sub


    Private Sub Label1_28_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_28.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 28
        Me.Hide()
    End Sub


    Private Sub Label1_29_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_29.Click
        ' Index 29 is the thirtieth entry. The blank line below changes nothing; the order is
        ' still assign first, then hide.
        FrmPrincipale.cboLocalisation.SelectedIndex = 29

        Me.Hide()
    End Sub


    Private Sub Label1_30_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_30.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 30
        Me.Hide()
    End Sub


    Private Sub Label1_31_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_31.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 31
        Me.Hide()
    End Sub


    Private Sub Label1_32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_32.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 32
        Me.Hide()
    End Sub


    Private Sub Label1_33_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_33.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 33
        Me.Hide()
    End Sub


    Private Sub Label1_34_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_34.Click
        ' The label's text is never read here. Editing that text in the designer changes what the
        ' user sees, but not the index 34 written to the main window.
        FrmPrincipale.cboLocalisation.SelectedIndex = 34
        Me.Hide()
    End Sub


    Private Sub Label1_35_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_35.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 35
        Me.Hide()
    End Sub


    Private Sub Label1_36_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_36.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 36
        Me.Hide()
    End Sub


    Private Sub Label1_37_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_37.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 37
        Me.Hide()
    End Sub


    Private Sub Label1_38_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_38.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 38
        Me.Hide()
    End Sub


    Private Sub Label1_39_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_39.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 39
        Me.Hide()
    End Sub


    Private Sub Label1_40_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_40.Click
        ' Index 40 needs at least 41 items. A list of exactly 40 entries would throw on this
        ' click, while every label from index 0 to 39 would still work.
        FrmPrincipale.cboLocalisation.SelectedIndex = 40
        Me.Hide()
    End Sub


    Private Sub Label1_41_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_41.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 41
        Me.Hide()
    End Sub


    Private Sub Label1_42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_42.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 42
        Me.Hide()
    End Sub


    Private Sub Label1_43_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_43.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 43
        Me.Hide()
    End Sub


    Private Sub Label1_44_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_44.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 44
        Me.Hide()
    End Sub


    Private Sub Label1_45_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_45.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 45
        Me.Hide()
    End Sub


    Private Sub Label1_46_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_46.Click
        ' Hide only sets Visible to False, so this click raises neither FormClosing nor
        ' FormClosed. Code waiting on those events is not notified of the choice.
        FrmPrincipale.cboLocalisation.SelectedIndex = 46
        Me.Hide()
    End Sub


    Private Sub Label1_47_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_47.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 47
        Me.Hide()
    End Sub


    Private Sub Label1_48_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_48.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 48
        Me.Hide()
    End Sub


    Private Sub Label1_49_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_49.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 49
        Me.Hide()
    End Sub


    Private Sub Label1_50_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_50.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 50
        Me.Hide()
    End Sub


    Private Sub Label1_51_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_51.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 51
        Me.Hide()
    End Sub


    Private Sub Label1_52_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_52.Click
        ' cboLocalisation is set from outside its own form. This class therefore depends on that
        ' control staying accessible from FrmPrincipale under that exact name.
        FrmPrincipale.cboLocalisation.SelectedIndex = 52
        Me.Hide()
    End Sub


    Private Sub Label1_53_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_53.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 53
        Me.Hide()
    End Sub


    Private Sub Label1_54_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_54.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 54
        Me.Hide()
    End Sub


    Private Sub Label1_55_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_55.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 55
        Me.Hide()
    End Sub


    Private Sub Label1_56_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_56.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 56
        Me.Hide()
    End Sub


    Private Sub Label1_57_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_57.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 57
        Me.Hide()
    End Sub


    Private Sub Label1_58_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_58.Click
        ' With entry = index + 1, index 58 selects the fifty-ninth entry of the list.
        FrmPrincipale.cboLocalisation.SelectedIndex = 58
        Me.Hide()
    End Sub


    Private Sub Label1_59_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_59.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 59
        Me.Hide()
    End Sub


    Private Sub Label1_60_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_60.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 60
        Me.Hide()
    End Sub


    Private Sub Label1_61_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_61.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 61
        Me.Hide()
    End Sub


    Private Sub Label1_62_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_62.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 62
        Me.Hide()
    End Sub


    Private Sub Label1_63_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_63.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 63
        Me.Hide()
    End Sub


    Private Sub Label1_64_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_64.Click
        ' Index 64 needs at least 65 items. If the list is shorter, the exception leaves both the
        ' map and the earlier selection as they were.
        FrmPrincipale.cboLocalisation.SelectedIndex = 64
        Me.Hide()
    End Sub


    Private Sub Label1_65_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_65.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 65
        Me.Hide()
    End Sub


    Private Sub Label1_66_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_66.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 66
        Me.Hide()
    End Sub


    Private Sub Label1_67_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_67.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 67
        Me.Hide()
    End Sub


    Private Sub Label1_68_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_68.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 68
        Me.Hide()
    End Sub


    Private Sub Label1_69_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_69.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 69
        Me.Hide()
    End Sub


    Private Sub Label1_70_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_70.Click
        ' Index 70 selects the seventy-first entry. Like every handler here, it changes the main
        ' window's list before the map disappears.
        FrmPrincipale.cboLocalisation.SelectedIndex = 70
        Me.Hide()
    End Sub


    Private Sub Label1_71_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_71.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 71
        Me.Hide()
    End Sub


    Private Sub Label1_72_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_72.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 72
        Me.Hide()
    End Sub


    Private Sub Label1_73_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_73.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 73
        Me.Hide()
    End Sub


    Private Sub Label1_74_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_74.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 74
        Me.Hide()
    End Sub


    Private Sub Label1_75_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_75.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 75
        Me.Hide()
    End Sub


    Private Sub Label1_76_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_76.Click
        ' Index 76 is the seventy-seventh entry. For this click to succeed, the list must hold at
        ' least 77 items.
        FrmPrincipale.cboLocalisation.SelectedIndex = 76
        Me.Hide()
    End Sub


    Private Sub Label1_77_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_77.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 77
        Me.Hide()
    End Sub


    Private Sub Label1_78_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_78.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 78
        Me.Hide()
    End Sub


    Private Sub Label1_79_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_79.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 79
        Me.Hide()
    End Sub


    Private Sub Label1_80_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_80.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 80
        Me.Hide()
    End Sub


    Private Sub Label1_81_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_81.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 81
        Me.Hide()
    End Sub


    Private Sub Label1_82_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_82.Click
        ' Index 82 selects the eighty-third entry. The numbers written by consecutive handlers
        ' rise by exactly one, so no index in the range is skipped.
        FrmPrincipale.cboLocalisation.SelectedIndex = 82
        Me.Hide()
    End Sub


    Private Sub Label1_83_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_83.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 83
        Me.Hide()
    End Sub


    Private Sub Label1_84_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_84.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 84
        Me.Hide()
    End Sub


    Private Sub Label1_85_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_85.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 85
        Me.Hide()
    End Sub


    Private Sub Label1_86_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_86.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 86
        Me.Hide()
    End Sub


    Private Sub Label1_87_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_87.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 87
        Me.Hide()
    End Sub


    Private Sub Label1_88_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_88.Click
        ' Index 88 is the eighty-ninth entry. The next label differs in its appearance, but its
        ' click path is the same as this one.
        FrmPrincipale.cboLocalisation.SelectedIndex = 88
        Me.Hide()
    End Sub


    ''' <summary>
    ''' This label's text " 90" has a leading space, and it is the only label with a white
    ''' background. Its index still follows the number rule: 90 minus one gives 89.
    ''' </summary>
    Private Sub Label1_89_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_89.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 89
        Me.Hide()
    End Sub


    Private Sub Label1_90_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_90.Click
        ' Index 90 selects the ninety-first entry, directly after the white-background label's
        ' index 89.
        FrmPrincipale.cboLocalisation.SelectedIndex = 90
        Me.Hide()
    End Sub


    Private Sub Label1_91_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_91.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 91
        Me.Hide()
    End Sub


    Private Sub Label1_92_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_92.Click
        FrmPrincipale.cboLocalisation.SelectedIndex = 92
        Me.Hide()
    End Sub


    Private Sub Label1_93_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_93.Click
        ' Index 93 selects the ninety-fourth entry. Together with the next handler, these are the
        ' two highest indices the map writes.
        FrmPrincipale.cboLocalisation.SelectedIndex = 93
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Highest index this form can select; department 95 is the last entry reachable from the map.
    ''' </summary>
    Private Sub Label1_94_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1_94.Click
        ' No handler writes an index above 94 or the value -1. Entries past the ninety-fifth, and
        ' an empty selection, are never set by this form. For example, a list of 101 entries
        ' leaves indices 95 to 100 unreachable from the map.
        FrmPrincipale.cboLocalisation.SelectedIndex = 94
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Draws a blue line on Panel1, a small transparent panel placed among the labels at (533,
    ''' 231).
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' The pen is 2 pixels wide and is disposed at the end of this handler.
        Dim drawstring As New Pen(Color.Blue, 2)
        ' The variable is assigned from Panel1.CreateGraphics below, not from e.Graphics. The line
        ' is drawn on a second surface, separate from the one the Paint event supplies.
        Dim graphic As Graphics

        ' CreateGraphics returns a surface for the panel's client area, so the drawing is clipped
        ' to the panel's bounds.
        graphic = Panel1.CreateGraphics
        ' The line runs from the panel's corner at 0,0 toward 200,200. The panel is only 28 by 24,
        ' so just the first stretch of the diagonal, from 0,0 to about 24,24, is visible.
        graphic.DrawLine(drawstring, 0, 0, 200, 200)
        ' The Pen and the Graphics both hold GDI resources. Paint runs on every redraw of the
        ' panel, so they are released here each time.
        drawstring.Dispose()
        ' Disposing the Graphics releases the surface obtained from CreateGraphics. The line
        ' already drawn stays on screen until the panel's next repaint, which runs this handler
        ' again.
        graphic.Dispose()
    End Sub
End Class
