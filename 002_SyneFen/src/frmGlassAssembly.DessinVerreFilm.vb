' Draws a horizontal strip on pnlVerre_Film with one coloured band per glass layer, each band's
' width following the thickness read from the lblEpaisseurDeVerre labels. Paint_pnlVerreFilm first
' turns the ten label readings into running totals in Tx. Then, for the layer count read from
' cboNbVerre, it resizes the panel and fills that many bands from left to right, each scaled
' against the ten-layer total Tx(9). All ten labels are read on every call whatever the layer
' count, so lblEpaisseurDeVerre must hold indexes 0 to 9. The pens and brushes are created per
' call and disposed at the end, so nothing is kept between paints.
Partial Public Class frmGlassAssembly
    Inherits System.Windows.Forms.Form

#Region "Procedures"
    ''' <summary>
    ''' Draws through e.Graphics in coordinates measured from the panel's top-left corner, and every
    ''' band spans the full current height of pnlVerre_Film. The labels and the combo box text are
    ''' read at each call, so the strip reflects their values only when this runs again after they
    ''' change.
    ''' </summary>
    Public Sub Paint_pnlVerreFilm(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Holds the running sum for one value of j; it is set back to 0 after each total is
        ' stored, so the next j starts from nothing.
        Dim PositionTransfo As Single = 0
        ' Tx(j) receives the cumulative width of layers 0 to j as a boxed Single, so the
        ' arithmetic on it below is late-bound. Tx(9) is the total of all ten layers and is the
        ' divisor for every band. For non-negative readings each layer adds at least 1, so Tx(9)
        ' is then at least 10.
        Dim Tx(9) As Object
        Dim i As Short
        Dim j As Short
        Dim EpaisseurVerre As Double
        Dim jaune As New Pen(Color.Yellow, 1)
        Dim Rouge As New Pen(Color.Red, 1)

        ' Each brush has the same start and end colour, so despite the gradient line from (0,0) to
        ' (230,230) it paints one solid colour. Brushes 2 to 11 go to layers 1 to 10 in order:
        ' black, yellow, red, pale green, tomato, royal blue, gold, silver, magenta, pink.
        Dim MonLinearGradientBrush1 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.FromArgb(142, 179, 231), Color.FromArgb(142, 179, 231))
        Dim MonLinearGradientBrush2 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Black, Color.Black)
        Dim MonLinearGradientBrush3 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Yellow, Color.Yellow)
        Dim MonLinearGradientBrush4 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Red, Color.Red)
        Dim MonLinearGradientBrush5 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.PaleGreen, Color.PaleGreen)
        Dim MonLinearGradientBrush6 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Tomato, Color.Tomato)
        Dim MonLinearGradientBrush7 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.RoyalBlue, Color.RoyalBlue)
        Dim MonLinearGradientBrush8 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Gold, Color.Gold)
        Dim MonLinearGradientBrush9 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Silver, Color.Silver)
        Dim MonLinearGradientBrush10 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Magenta, Color.Magenta)
        Dim MonLinearGradientBrush11 = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(230, 230), Color.Pink, Color.Pink)

        ' The inner loop re-adds layers 0 to j for each j instead of carrying the previous total,
        ' so Tx(j) is the sum of the first j+1 adjusted thicknesses.
        For j = 0 To 9
            For i = 0 To j
                ' Val takes the leading numeric part of the text returned by getNum, giving 0 when
                ' there is none. A reading below 1, including 0, adds 1 and any other reading adds
                ' 20, so a zero layer still gets a 1-unit sliver. Example: readings 4 and 6
                ' followed by eight zeros give Tx(0)=24, Tx(1)=50, Tx(2)=51 and Tx(9)=58.
                If CSng(Val(getNum(lblEpaisseurDeVerre(i).Text))) < 1 Then
                    EpaisseurVerre = CSng(Val(getNum(lblEpaisseurDeVerre(i).Text))) + 1
                Else
                    EpaisseurVerre = CSng(Val(getNum(lblEpaisseurDeVerre(i).Text))) + 20
                End If
                PositionTransfo = PositionTransfo + EpaisseurVerre
                EpaisseurVerre = 0
            Next i
            Tx(j) = PositionTransfo
            PositionTransfo = 0
        Next j

        MonLinearGradientBrush2.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush2.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush3.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush4.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush5.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush6.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush7.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush8.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush9.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush10.SetSigmaBellShape(CSng(0.8))
        MonLinearGradientBrush11.SetSigmaBellShape(CSng(0.2))

        ' The numeric value of the text is compared with the numbers 1 to 10. Any other value
        ' matches no case, so nothing is painted and the panel keeps its size.
        Select Case Val(cboNbVerre.Text)
            ' With one layer the panel becomes Tx(0)+20 wide and only the black band is drawn.
            Case 1
                ' The panel is resized before drawing, so the Width read in the fill calls is the
                ' width just set.
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(0) + 20, pnlVerre_Film.Height)
                ' The expression x*100*(Width/100) equals x*Width. Band k starts at Tx(k-1)/Tx(9)
                ' of the width and is (Tx(k)-Tx(k-1))/Tx(9) of it wide, so this first band runs
                ' from the left edge to Tx(0)/Tx(9) of the width.
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 2
                ' Bands are scaled by Tx(9), not by the total of the layers shown, so with fewer
                ' than ten layers they cover only part of the panel. Example with the totals
                ' above: the panel becomes 70 wide, band 1 is 24/58*70, about 29 px, band 2
                ' follows at about 31 px, and roughly 10 px on the right stay unpainted.
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(1) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                ' Each later band starts at the running total where the previous band ended, so
                ' consecutive bands meet without overlap. Every following case repeats this
                ' pattern and adds one more band in the next colour.
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 3
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(2) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 4
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(3) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 5
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(4) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush6, CSng(Tx(3) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(4) - Tx(3)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 6
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(5) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush6, CSng(Tx(3) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(4) - Tx(3)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush7, CSng(Tx(4) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(5) - Tx(4)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 7
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(6) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush6, CSng(Tx(3) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(4) - Tx(3)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush7, CSng(Tx(4) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(5) - Tx(4)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush8, CSng(Tx(5) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(6) - Tx(5)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 8
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(7) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush6, CSng(Tx(3) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(4) - Tx(3)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush7, CSng(Tx(4) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(5) - Tx(4)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush8, CSng(Tx(5) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(6) - Tx(5)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush9, CSng(Tx(6) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(7) - Tx(6)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 9
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(8) + 20, pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush6, CSng(Tx(3) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(4) - Tx(3)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush7, CSng(Tx(4) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(5) - Tx(4)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush8, CSng(Tx(5) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(6) - Tx(5)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush9, CSng(Tx(6) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(7) - Tx(6)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush10, CSng(Tx(7) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(8) - Tx(7)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
            Case 10
                ' Only this case drops the 20-unit margin, so the panel is exactly Tx(9) wide and
                ' the ten bands together fill it end to end. Size takes integers, so a fractional
                ' Tx(9) is rounded when it is converted.
                pnlVerre_Film.Size = New System.Drawing.Size(Tx(9), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush2, 0, 0, CSng(CSng(Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush3, CSng(Tx(0) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(1) - Tx(0)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush4, CSng(Tx(1) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(2) - Tx(1)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush5, CSng(Tx(2) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(3) - Tx(2)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush6, CSng(Tx(3) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(4) - Tx(3)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush7, CSng(Tx(4) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(5) - Tx(4)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush8, CSng(Tx(5) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(6) - Tx(5)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush9, CSng(Tx(6) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(7) - Tx(6)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                e.Graphics.FillRectangle(MonLinearGradientBrush10, CSng(Tx(7) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(8) - Tx(7)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
                ' The last band ends at Tx(9)/Tx(9) of the width, which is the right edge of the
                ' panel.
                e.Graphics.FillRectangle(MonLinearGradientBrush11, CSng(Tx(8) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), 0, CSng(CSng(Tx(9) - Tx(8)) / Tx(9) * 100 * (pnlVerre_Film.Width / 100)), pnlVerre_Film.Height)
        End Select
        ' Every path through the Select reaches this point, including counts that match no case,
        ' so each call that completes frees the two pens and eleven brushes it created.
        jaune.Dispose()
        Rouge.Dispose()
        MonLinearGradientBrush1.Dispose()
        MonLinearGradientBrush2.Dispose()
        MonLinearGradientBrush3.Dispose()
        MonLinearGradientBrush4.Dispose()
        MonLinearGradientBrush5.Dispose()
        MonLinearGradientBrush6.Dispose()
        MonLinearGradientBrush7.Dispose()
        MonLinearGradientBrush8.Dispose()
        MonLinearGradientBrush9.Dispose()
        MonLinearGradientBrush10.Dispose()
        MonLinearGradientBrush11.Dispose()
    End Sub
#End Region

End Class
