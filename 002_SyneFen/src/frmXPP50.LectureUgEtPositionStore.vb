' Reads the glazing Ug results that an external calculation writes to .out files in the PATHTEMP
' Temp folder, and reruns that calculation only when its input file has changed. It also keeps the
' blind position and its gap fields consistent on the XPP50 form. Tranlate_Ug picks one of two
' input writers depending on whether any gas combo is at index 2, runs Calculate_Ug_XPP50, then
' reads the matching .out file into the mean Ug box. The position combo handler derives the
' blind-to-glass distance from a layer thickness, records the position per glass count and calls
' Calculate_DeltaR. While Test_Lame_store is set, the gap handlers clamp or flag top, side and
' bottom gaps larger than that distance.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form
#Region "Fonction qui Lit et cherche Ug pour XPP50"
    ''' <summary>
    ''' Reads the result file as two label/value pairs, storing the first value in Coeff_U_vit and
    ''' the second in Coeff_U_vit_673. Both fields are updated even though only one value is
    ''' returned.
    ''' </summary>
    Public Function Read_Ug_XPP50() As Double
        Dim Fichier8 As String
        Dim MyString As String
        Dim MyDouble1 As Double
        Dim FileNumber1 As Byte
        
        FileNumber1 = FreeFile()
        Fichier8 = PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50.out"
        ' FileOpen is called before the Try, so a missing .out file raises here, before anything
        ' is open to close.
        FileOpen(FileNumber1, Fichier8, OpenMode.Input)
        Try
            ' Each Input call reads one delimited field. The label strings are read into MyString
            ' only to step over them to the numbers.
            Input(FileNumber1, MyString)
            Input(FileNumber1, MyDouble1)
            Coeff_U_vit = MyDouble1
            Input(FileNumber1, MyString)
            Input(FileNumber1, MyDouble1)
            Coeff_U_vit_673 = MyDouble1
        Finally
            ' FileClose with no argument closes every file opened through FileOpen, not just
            ' FileNumber1.
            FileClose()
        End Try
        ' The glass count is SelectedIndex + 1. For example, index 1 gives 2 panes and returns
        ' Coeff_U_vit_673. Index -1 (no selection) gives 0 and falls through to Coeff_U_vit.
        If cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 = 2 Or cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 = 3 Then
            Return Coeff_U_vit_673
        Else
            Return Coeff_U_vit
        End If
    End Function
#End Region
#Region "Fonction qui Lit Ug (ventilé) pour XPP50"
    ''' <summary>
    ''' The ventilated variant reads a single label/value pair from its own .out file and overwrites
    ''' Coeff_U_vit. Coeff_U_vit_673 and the glass count are left untouched.
    ''' </summary>
    Public Function Read_Ug_Ventil_XPP50() As Double
        Dim Fichier8 As String
        Dim MyString As String
        Dim MyDouble1 As Double
        Dim FileNumber1 As Byte

        FileNumber1 = FreeFile()
        Fichier8 = PATHTEMP & "\Temp\" & "CoeffU_Vit_Ventil_XPP50.out"
        FileOpen(FileNumber1, Fichier8, OpenMode.Input)
        Try
            Input(FileNumber1, MyString)
            Input(FileNumber1, MyDouble1)
            Coeff_U_vit = MyDouble1
        Finally
            FileClose()
        End Try

        Return Coeff_U_vit
    End Function
#End Region
#Region "Sub Traduction des valeurs Coeff_U_vit et Coeff_U_vit_673 (VERSION XPP50) pour Ug"
    ''' <summary>
    ''' Rewrites the shared input file CoeffU_Vit_XPP50.in. The calculation and display update run
    ''' only when that file is new or its content differs from the previous copy.
    ''' </summary>
    Public Sub Tranlate_Ug()

        Dim Fichier8 As String

        ' Gas index 2 on any of the three layers selects the ventilated writer and reader. Both
        ' branches write the same input file name, so switching branch normally changes its
        ' content and forces a recalculation.
        If cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2 Then
            Fichier8 = PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50.in"
            If System.IO.File.Exists(Fichier8) = True Then
                ' The previous input is saved before being regenerated, so the comparison below
                ' can tell whether anything changed.
                FileCopy(Fichier8, PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50_temp.in")
                Creation_Fich_Entree_Vit_Ventil_Ug("CoeffU_Vit_XPP50.in")
                ' Identical input means the existing .out still matches. The calculation and the
                ' text box update are then skipped, and the box keeps its earlier value.
                If FileCompare(Fichier8, PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50_temp.in") = True Then
                    Exit Sub
                Else
                    ' The calculation must run before the read, because the read parses the .out
                    ' file it produces.
                    Calculate_Ug_XPP50()
                    ' Below 0.1 the optional third decimal is kept, e.g. 0.0456 shows as 0.046
                    ' instead of 0.05. From 0.1 up, two decimals are shown, e.g. 1.234 becomes
                    ' 1.23. Each Read call reopens and rereads the file.
                    If Read_Ug_Ventil_XPP50() < 0.1 Then
                        txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_Ventil_XPP50(), "0.00#"))
                    Else
                        txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_Ventil_XPP50(), "0.00"))
                    End If
                End If
            Else
                ' With no earlier input file there is nothing to compare, so the calculation
                ' always runs.
                Creation_Fich_Entree_Vit_Ventil_Ug("CoeffU_Vit_XPP50.in")
                Calculate_Ug_XPP50()
                If Read_Ug_Ventil_XPP50() < 0.1 Then
                    txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_Ventil_XPP50(), "0.00#"))
                Else
                    txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_Ventil_XPP50(), "0.00"))
                End If
            End If
        Else
            Fichier8 = PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50.in"
            If System.IO.File.Exists(Fichier8) = True Then
                FileCopy(Fichier8, PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50_temp.in")
                ' Non-ventilated writer, with the same snapshot-and-compare logic as the
                ' ventilated branch.
                Creation_fich_entree_Ug("CoeffU_Vit_XPP50.in")
                If FileCompare(Fichier8, PATHTEMP & "\Temp\" & "CoeffU_Vit_XPP50_temp.in") = True Then
                    Exit Sub
                Else
                    Calculate_Ug_XPP50()
                    ' Read_Ug_XPP50 returns the first or the second stored value depending on the
                    ' glass count.
                    If Read_Ug_XPP50() < 0.1 Then
                        txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_XPP50(), "0.00#"))
                    Else
                        txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_XPP50(), "0.00"))
                    End If

                End If
            Else
                Creation_fich_entree_Ug("CoeffU_Vit_XPP50.in")
                Calculate_Ug_XPP50()
                If Read_Ug_XPP50() < 0.1 Then
                    txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_XPP50(), "0.00#"))
                Else
                    txt_Vitrage_CoefficientUgMoyen.Text = Getnum(Format(Read_Ug_XPP50(), "0.00"))
                End If
            End If
        End If

    End Sub
#End Region
#Region "Evènements accompagnant le controle cbo_ProtectionMobile_Possition"

    ''' <summary>
    ''' Sets the blind distance field, the cboStore04 choice and the position record from the
    ''' selected position index, then recalculates through Calculate_DeltaR.
    ''' </summary>
    Private Sub cbo_ProtectionMobile_Possition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ProtectionMobile_Possition.SelectedIndexChanged

        'Cette sub effectue les choix de position du store
        'dans le cas d'un ventilé
        If cbo_ProtectionMobile_Possition.Items.Count > 2 And (cbo_ProtectionMobile_Possition.SelectedIndex > 0 And cbo_ProtectionMobile_Possition.SelectedIndex < cbo_ProtectionMobile_Possition.Items.Count - 1) And (cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2) Then

            ' Reached when there are more than two positions, the selection is neither the first
            ' nor the last, and any gas is at index 2. The Select below may overrule this choice
            ' for positions 1 to 3.
            cboStore04.Visible = True
            cboStore04.Items.Clear()
            cboStore04.Items.Add(TradText102)
            cboStore04.Items.Add(TradText103)
            cboStore04.SelectedIndex = 0
        Else
            cboStore04.Visible = False
        End If
        ' The Select runs only with more than two positions. With two or fewer, the distance field
        ' and label keep their current state.
        If cbo_ProtectionMobile_Possition.Items.Count > 2 Then
            Select Case cbo_ProtectionMobile_Possition.SelectedIndex
                Case 1 ' Centre


                    ' The distance is half the thickness of layer 02, e.g. 16 gives 8. The field
                    ' is locked and tinted pale yellow because its value is derived. Positions map
                    ' as follows: 1 to layer 02 and Gaz02, 2 to layer 01 and Gaz01, 3 to layer 00
                    ' and Gaz00.
                    txt_ProtectionMobile_DistanceStoreVitrage.Text = Getnum(Val(Getnum(cboEpaisseurDeLame02.Text)) / 2)
                    txt_ProtectionMobile_DistanceStoreVitrage.Enabled = False
                    txt_ProtectionMobile_DistanceStoreVitrage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
                    lblStore25.Visible = True
                    lblStore25.Text = TradText104 & txt_ProtectionMobile_DistanceStoreVitrage.Text & " mm"

                    ' The handler is called explicitly so the gap check runs even when the
                    ' computed text equals the current text. In that case, setting Text raises no
                    ' TextChanged event.
                    txt_ProtectionMobile_DistanceStoreVitrage_TextChanged(txt_ProtectionMobile_DistanceStoreVitrage, New System.EventArgs())
                    ' Here cboStore04 depends only on the gas of the layer holding the blind,
                    ' replacing the decision made above.
                    If cboGaz02.SelectedIndex = 2 Then
                        cboStore04.Visible = True
                        cboStore04.Items.Clear()
                        cboStore04.Items.Add(TradText102)
                        cboStore04.Items.Add(TradText103)
                        cboStore04.SelectedIndex = 0
                    Else
                        cboStore04.Items.Clear()
                        cboStore04.Visible = False
                    End If
                Case 2 ' 1/2
                    ' With more than three positions, index 2 is an interlayer. With exactly three
                    ' it is the last position, so the field is unlocked for manual entry and keeps
                    ' its text.
                    If cbo_ProtectionMobile_Possition.Items.Count > 3 Then

                        txt_ProtectionMobile_DistanceStoreVitrage.Text = Getnum(Val(Getnum(cboEpaisseurDeLame01.Text)) / 2)
                        txt_ProtectionMobile_DistanceStoreVitrage.Enabled = False
                        txt_ProtectionMobile_DistanceStoreVitrage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
                        lblStore25.Visible = True
                        lblStore25.Text = TradText104 & txt_ProtectionMobile_DistanceStoreVitrage.Text & " mm"

                        txt_ProtectionMobile_DistanceStoreVitrage_TextChanged(txt_ProtectionMobile_DistanceStoreVitrage, New System.EventArgs())
                    ElseIf cbo_ProtectionMobile_Possition.Items.Count = 3 Then
                        lblStore25.Visible = False
                        txt_ProtectionMobile_DistanceStoreVitrage.Enabled = True
                        txt_ProtectionMobile_DistanceStoreVitrage.BackColor = System.Drawing.Color.White
                    End If

                    If cboGaz01.SelectedIndex = 2 Then
                        cboStore04.Visible = True
                        cboStore04.Items.Clear()
                        cboStore04.Items.Add(TradText102)
                        cboStore04.Items.Add(TradText103)
                        cboStore04.SelectedIndex = 0
                    Else
                        cboStore04.Items.Clear()
                        cboStore04.Visible = False
                    End If
                Case 3 ' 1/3
                    ' Same rule for index 3: it is an interlayer only when there are more than
                    ' four positions, and with exactly four it is the last one.
                    If cbo_ProtectionMobile_Possition.Items.Count > 4 Then
                        txt_ProtectionMobile_DistanceStoreVitrage.Text = Getnum(Val(Getnum(cboEpaisseurDeLame00.Text)) / 2)
                        txt_ProtectionMobile_DistanceStoreVitrage.Enabled = False
                        txt_ProtectionMobile_DistanceStoreVitrage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
                        lblStore25.Visible = True
                        lblStore25.Text = TradText104 & txt_ProtectionMobile_DistanceStoreVitrage.Text & " mm"

                        txt_ProtectionMobile_DistanceStoreVitrage_TextChanged(txt_ProtectionMobile_DistanceStoreVitrage, New System.EventArgs())


                    ElseIf cbo_ProtectionMobile_Possition.Items.Count = 4 Then
                        lblStore25.Visible = False
                        txt_ProtectionMobile_DistanceStoreVitrage.Enabled = True
                        txt_ProtectionMobile_DistanceStoreVitrage.BackColor = System.Drawing.Color.White
                    End If
                    If cboGaz00.SelectedIndex = 2 Then
                        cboStore04.Visible = True
                        cboStore04.Items.Clear()
                        cboStore04.Items.Add(TradText102)
                        cboStore04.Items.Add(TradText103)
                        cboStore04.SelectedIndex = 0
                    Else
                        cboStore04.Items.Clear()
                        cboStore04.Visible = False
                    End If
                ' Index 0, -1 or anything above 3 means manual entry, with the label hidden.
                Case Else
                    lblStore25.Visible = False
                    txt_ProtectionMobile_DistanceStoreVitrage.Enabled = True
                    txt_ProtectionMobile_DistanceStoreVitrage.BackColor = System.Drawing.Color.White
            End Select

        End If
        Dim i As Short

        ' Stores the chosen position in every slot of positionArray1_XPP50 whose matching
        ' positionArray_XPP50 entry equals the current glass count. positionArray1_XPP50 must
        ' therefore be at least as long as positionArray_XPP50.
        For i = 0 To UBound(positionArray_XPP50)
            If positionArray_XPP50(i) = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 Then
                positionArray1_XPP50(i) = cbo_ProtectionMobile_Possition.SelectedIndex
            End If
        Next i

        ' Recalculated only after the position has been recorded, so the calculation sees the new
        ' selection.
        Calculate_DeltaR()

    End Sub

    ''' <summary>
    ''' When Test_Lame_store is set, enables the three gap fields and warns if the distance is
    ''' smaller than any gap. For example, distance 8 with bottom gap 10 shows TradText221. An empty
    ''' or non-numeric distance leaves the warning label as it was.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.TextChanged
        Dim LabelHGL4 As String

        LabelHGL4 = TradText221

        If Test_Lame_store = True Then
            txt_ProtectionMobile_Haut.Enabled = True
            txt_ProtectionMobile_Lateraux.Enabled = True
            txt_ProtectionMobile_Bas.Enabled = True
            lbl_ProtectionMobile_Haut.Enabled = True
            lbl_ProtectionMobile_Lateraux.Enabled = True
            lbl_ProtectionMobile_Bas.Enabled = True
            If txt_ProtectionMobile_DistanceStoreVitrage.Text <> "" Then
                If IsNumeric(txt_ProtectionMobile_DistanceStoreVitrage.Text) = True Then

                    If Val(Getnum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Getnum(txt_ProtectionMobile_Haut.Text)) Or Val(Getnum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Getnum(txt_ProtectionMobile_Lateraux.Text)) Or Val(Getnum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Getnum(txt_ProtectionMobile_Bas.Text)) Then

                        lblStore26.Visible = True
                        lblStore26.Text = LabelHGL4

                    Else
                        lblStore26.Visible = False
                        lblStore26.Text = ""

                    End If

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clamps the top gap to the distance: with distance 8 and top 12, the top text becomes "8".
    ''' That assignment re-enters this handler, which finds 8 &lt; 8 false and hides the label. The
    ''' lines after the assignment then show the warning again, so they must stay after it.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Haut_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Haut.TextChanged
        Dim LabelHGL4 As String

        LabelHGL4 = TradText221
        If Test_Lame_store = True Then
            If IsNumeric(txt_ProtectionMobile_DistanceStoreVitrage.Text) = True And IsNumeric(txt_ProtectionMobile_Haut.Text) = True Then
                If Val(Getnum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Getnum(txt_ProtectionMobile_Haut.Text)) Then

                    txt_ProtectionMobile_Haut.Text = txt_ProtectionMobile_DistanceStoreVitrage.Text

                    lblStore26.Visible = True
                    lblStore26.Text = LabelHGL4

                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same clamp-and-warn logic for the side gap, including the re-entry through the Text
    ''' assignment.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Lateraux_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Lateraux.TextChanged
        Dim LabelHGL4 As String

        LabelHGL4 = TradText221

        If Test_Lame_store = True Then
            If IsNumeric(txt_ProtectionMobile_DistanceStoreVitrage.Text) = True And IsNumeric(txt_ProtectionMobile_Lateraux.Text) = True Then
                If Val(Getnum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Getnum(txt_ProtectionMobile_Lateraux.Text)) Then

                    txt_ProtectionMobile_Lateraux.Text = txt_ProtectionMobile_DistanceStoreVitrage.Text

                    lblStore26.Visible = True
                    lblStore26.Text = LabelHGL4

                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same clamp-and-warn logic for the bottom gap. The distance text is copied verbatim, so the
    ''' gap shows the same formatting as the distance field.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Bas_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Bas.TextChanged
        Dim LabelHGL4 As String

        LabelHGL4 = TradText221

        If Test_Lame_store = True Then
            If IsNumeric(txt_ProtectionMobile_DistanceStoreVitrage.Text) = True And IsNumeric(txt_ProtectionMobile_Bas.Text) = True Then
                If Val(Getnum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Getnum(txt_ProtectionMobile_Bas.Text)) Then

                    txt_ProtectionMobile_Bas.Text = txt_ProtectionMobile_DistanceStoreVitrage.Text

                    lblStore26.Visible = True
                    lblStore26.Text = LabelHGL4
                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking any of the four boxes re-enables all three gap boxes.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.Click
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
    End Sub

    Private Sub txt_ProtectionMobile_Haut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Haut.Click
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
    End Sub

    Private Sub txt_ProtectionMobile_Lateraux_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Lateraux.Click
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
    End Sub

    Private Sub txt_ProtectionMobile_Bas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Bas.Click
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
    End Sub

    ''' <summary>
    ''' The key is converted to its code and back, so it passes through unchanged. Only a null
    ''' character is marked handled, and the main effect is enabling the gap boxes.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pass-through key handling for the top gap box, which also re-enables all three gap
    ''' boxes.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Haut_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_ProtectionMobile_Haut.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
#End Region
End Class
