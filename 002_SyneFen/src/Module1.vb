' Helper routines for a form that stacks panes ("verre") separated by gas layers ("lames").
' E_Total reads the pane count from FrmPrincipale.cboNbVerre, adds the matching thickness labels
' and layer combos, and Affiche_EpT shows the sum. All number parsing goes through getNum, which
' turns commas into dots before Val. The textbox checks apply the same conversion, then test the
' value with commas restored. Nb_Fournisseurs counts files in the "Base VD_Vitrages" folder, and
' Est_Coche uses that count to decide how many checkboxes to read.
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms.RichTextBoxFinds
Imports System.Data.OleDb
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports VB6 = Microsoft.VisualBasic.Compatibility
Imports System.Diagnostics.Process
Imports System.Deployment.Application

Imports System.Reflection
Imports System.Windows.Forms



Imports System.Drawing.Printing

Partial Module Récup_Enregistrement_Params
    ''' <summary>
    ''' Shared pane count, overwritten each time Nb_Lames runs.
    ''' </summary>
    Public N_verre As Byte
    ''' <summary>
    ''' Any error setting MaxDropDownItems, such as a value outside the range the ComboBox accepts,
    ''' returns False instead of being raised.
    ''' </summary>
    Public Function UTI_SetComboNbLignesVisibles(ByRef Cbo As ComboBox, ByRef NbLi As Short) As Boolean
        On Error GoTo ErrHandle
        Cbo.MaxDropDownItems = NbLi
        UTI_SetComboNbLignesVisibles = True
        Exit Function
ErrHandle:
        UTI_SetComboNbLignesVisibles = False
        Exit Function

    End Function
    Public Function getNum(ByRef chaine)
        ' Val reads only a dot as the decimal mark, so "4,5" must become "4.5" first. Replace gives
        ' Nothing for "", and a box given Nothing for "" raises TextChanged again under Mono.
        getNum = Replace(chaine, ",", ".") & ""
    End Function

    ''' <summary>
    ''' French output puts a space before the colon, so the result is " : " rather than ": ".
    ''' </summary>
    Public Function getCommon() As String
        If Langage = "Français" Then
            getCommon = " : "
        Else
            getCommon = ": "
        End If
    End Function
    ''' <summary>
    ''' Counts regular files in the folder with Dir. For files A and B: Dir gives A, then the loop
    ''' gets B (count 1) and then "" (count 2), so the result equals the file count. An empty folder
    ''' gives 0.
    ''' </summary>
    Public Function Nb_Fournisseurs() As Short

        Dim LeFic2 As String
        Dim Nbf As Short
        Nbf = 0

        LeFic2 = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", vbNormal)
        If LeFic2 = "" Then
            Nbf = 0
            GoTo vv
        End If
        Do Until LeFic2 = ""
            LeFic2 = Dir()
            Nbf = Nbf + 1
        Loop

vv:
        Nb_Fournisseurs = Nbf
    End Function
    ''' <summary>
    ''' Expects one chkRechercheVerre box per counted file, indexed from 0 in the same order; file i
    ''' is box i-1.
    ''' </summary>
    Public Function Est_Coche() As Short

        Dim Ii As Short
        Dim nbFrs As Short
        Dim NbFcoche As Short
        NbFcoche = 0
        nbFrs = Nb_Fournisseurs()
        For Ii = 1 To nbFrs
            If frmChooseVerre.ControlVerre.chkRechercheVerre(Ii - 1).CheckState = CheckState.Checked Then
                NbFcoche = NbFcoche + 1
            End If
        Next
        Est_Coche = NbFcoche
    End Function
    ''' <summary>
    ''' Text such as "2" gives 2, and non-numeric text gives 0. The Double from Val is converted to
    ''' Byte on return.
    ''' </summary>
    Public Function Nb_Verres() As Byte
        Nb_Verres = Val(getNum(FrmPrincipale.cboNbVerre.Text))
    End Function
    ''' <summary>
    ''' Layers are always one fewer than panes. A pane count of 0 makes the Byte subtraction
    ''' overflow and raise an exception.
    ''' </summary>
    Public Function Nb_Lames() As Byte
        N_verre = Nb_Verres()
        Nb_Lames = N_verre - 1
    End Function
    ''' <summary>
    ''' Panes are read from label 03 downward and layers from combo 02 downward. With 3 panes of 4,
    ''' 6 and 4 and layers of 12 and 16: NbVerre = 2 covers labels 03, 02 and 01, NbLames = 1 covers
    ''' combos 02 and 01, and the total is 42. Any exception leaves the function returning 0.
    ''' </summary>
    Public Function E_Total() As Double
        Dim NbVerre As Byte
        Dim NbLames As Byte
        Dim StrLame As String
        Dim EpLame As Double
        Dim EpTot As Double
        Dim Idx As Short
        EpTot = 0
        Try
            NbVerre = Nb_Verres() - 1
            For Idx = 0 To NbVerre
                If Idx = 0 Then
                    StrLame = FrmPrincipale.lblEpaisseurDeVerre03.Text
                    StrLame = getNum(StrLame)
                    ' Storing Val's Double back into the string drops trailing text ("4 mm"
                    ' becomes "4"). The conversion to text may use the culture's comma, so the
                    ' next line passes it through getNum again.
                    StrLame = Val(getNum(StrLame))
                    EpLame = Val(getNum(StrLame))
                    EpTot = EpTot + EpLame
                ElseIf Idx = 1 Then
                    StrLame = FrmPrincipale.lblEpaisseurDeVerre02.Text
                    StrLame = getNum(StrLame)
                    StrLame = Val(getNum(StrLame))
                    EpLame = Val(getNum(StrLame))
                    EpTot = EpTot + EpLame
                ElseIf Idx = 2 Then
                    StrLame = FrmPrincipale.lblEpaisseurDeVerre01.Text
                    StrLame = getNum(StrLame)
                    StrLame = Val(getNum(StrLame))
                    EpLame = Val(getNum(StrLame))
                    EpTot = EpTot + EpLame
                ElseIf Idx = 3 Then
                    StrLame = FrmPrincipale.lblEpaisseurDeVerre00.Text
                    StrLame = getNum(StrLame)
                    StrLame = Val(getNum(StrLame))
                    EpLame = Val(getNum(StrLame))
                    EpTot = EpTot + EpLame
                End If
            Next
            ' Gas layers exist only when there are at least two panes.
            If NbVerre > 0 Then
                NbLames = Nb_Lames() - 1
                For Idx = 0 To NbLames
                    If Idx = 0 Then
                        StrLame = FrmPrincipale.cboEpaisseurDeLame02.Text
                        ' Each empty layer combo shows its own prompt and counts as 0; the loop
                        ' does not stop.
                        If StrLame <> "" Then
                            EpLame = CStr(Val(getNum(StrLame)))
                        ElseIf StrLame = "" Then
                            MsgBox("Indroduire l'épaisseur des lames de gaz")
                            EpLame = 0

                        End If
                        EpLame = CSng(EpLame)
                        EpTot = EpTot + EpLame

                    End If
                    If Idx = 1 Then
                        StrLame = FrmPrincipale.cboEpaisseurDeLame01.Text
                        If StrLame <> "" Then
                            EpLame = CStr(Val(getNum(StrLame)))
                        ElseIf StrLame = "" Then
                            MsgBox("Indroduire l'épaisseur des lames de gaz")
                            EpLame = 0

                        End If
                        EpLame = CSng(EpLame)
                        EpTot = EpTot + EpLame
                    End If
                    If Idx = 2 Then
                        StrLame = FrmPrincipale.cboEpaisseurDeLame00.Text
                        If StrLame <> "" Then
                            EpLame = CStr(Val(getNum(StrLame)))
                        ElseIf StrLame = "" Then
                            MsgBox("Indroduire l'épaisseur des lames de gaz")
                            EpLame = 0

                        End If
                        EpLame = CSng(EpLame)
                        EpTot = EpTot + EpLame
                    End If
                Next
            End If
            E_Total = EpTot

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' CStr formats the Single with the current culture's decimal separator.
    ''' </summary>
    Public Sub Affiche_EpT()
        Dim EpT As Single
        EpT = E_Total()
        FrmPrincipale.lblEpaisseurTotal.Text = CStr(EpT)

    End Sub

    ''' <summary>
    ''' The INI name, folder, section and entry are built, but only Langage is assigned, always to
    ''' "Français", which getCommon then reads.
    ''' </summary>
    Public Sub initLangue()

        Dim NomFichier As String
        NomFichier = "Coordonnees.INI"
        Dim NomRep As String
        NomRep = PATHTEMP & "\Init"
        Dim Section As String
        Dim Entree As String
        Section = "LANGUE"
        Entree = "LangueUtilisee"

        'Écriture de la section de la langue
        Langage = "Français"

    End Sub

    ''' <summary>
    ''' Commas become dots, then the caret moves to the end because replacing Text resets it. The
    ''' check swaps dots back to commas so IsNumeric matches a comma-decimal culture. Empty text
    ''' passes without a message.
    ''' </summary>
    Public Sub checkInputTextbox(ByVal textbox As TextBox)
        textbox.Text = getNum(textbox.Text)
        textbox.SelectionStart = VB.Len(textbox.Text)
        If Not IsNumeric(Replace(textbox.Text, ".", ",")) Then
            If textbox.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                textbox.Text = ""
                textbox.Focus()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Non-numeric text is reported but kept. A numeric value of zero or less, such as "-3", is
    ''' reported with TradText450 and cleared. Any conversion exception is swallowed.
    ''' </summary>
    Public Sub checkInputResultTextbox(ByVal textbox As TextBox)
        Try
            textbox.Text = getNum(textbox.Text)
            textbox.SelectionStart = VB.Len(textbox.Text)
            If Not IsNumeric(Replace(textbox.Text, ".", ",")) Then
                If textbox.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    textbox.Focus()
                End If
            ElseIf Convert.ToDouble(Replace(textbox.Text, ".", ",")) <= 0 Then
                MsgBox(TradText450, MsgBoxStyle.OkOnly, TradText008)
                textbox.Text = ""
                textbox.Focus()
            End If

        Catch ex As Exception

        End Try


    End Sub

    Public Function getDPI() As Integer
        ' A Graphics on the whole screen gives its horizontal logical DPI.
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
            Return CInt(g.DpiX)
        End Using
    End Function

    ''' <summary>
    ''' As a value type, assigning a Store copies every field. Numbers start at 0 and strings at
    ''' Nothing.
    ''' </summary>
    Public Structure Store
        Dim ST_TrE As Double
        Dim ST_ReE_1 As Double
        Dim ST_AbE_1 As Double
        Dim ST_EmnE_1 As Double
        Dim ST_ReE_2 As Double
        Dim ST_AbE_2 As Double
        Dim ST_EmnE_2 As Double
        Dim ST_TrL As Double
        Dim ST_ReL_1 As Double
        Dim ST_AbL_1 As Double
        Dim ST_ReL_2 As Double
        Dim ST_AbL_2 As Double
        Dim ST_fab As String
        Dim ST_gamme As String
        Dim ST_designation As String
        Dim ST_Ouv As Double
        Dim ST_Teinte As String
        Dim ST_Poids As Double
        Dim ST_Epaisseur As Double
        Dim ST_RAF As String
        Dim ST_Certif As String

    End Structure

End Module
