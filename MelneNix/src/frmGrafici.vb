' Draws a pie chart in Chart3 from the rows already loaded in GridListaOrdini when the pie radio
' button is checked. The report name in lblTipoStampa picks the grid columns, how many rows are
' read and the title. The handler first switches which charts are visible. For a known report it
' builds two parallel arrays from fixed grid columns, clears Chart3's series and titles, and binds
' a single series named ChartInv with DataBindXY. That series is then styled as a 3D pie with
' percentage labels and a legend. The grid must be filled before the button is checked; an unknown
' report name shows an error and selects RadioButton2 instead.
Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting
Imports MySql.Data.MySqlClient

Partial Public Class frmGrafici
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads only GridListaOrdini and lblTipoStampa, both filled elsewhere on the form. It writes
    ''' to Chart3, to the visibility of Chart1, Chart2, Panel1 and Chart3, and, for an unknown
    ''' report, to RadioButton2's selection.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged_2(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged also fires when "a torta" is unchecked; only the checking draws the pie.
        If Not RadioButton1.Checked Then Exit Sub

        'Grafico a torta fatturato articolo -----------------------------------------------------------------------------------
        Dim arrValori As Double()
        Dim arrEtichette As String()

        ' Visibility is switched before the report name is tested. Every later exit therefore
        ' leaves Chart3 and Panel1 shown and Chart1 and Chart2 hidden, including the early Exit
        ' Sub calls and the Case Else message.
        Chart1.Visible = False
        Chart2.Visible = False
        Panel1.Visible = True
        Chart3.Visible = True

        ' Only three report names produce a pie; any other text in lblTipoStampa falls through to
        ' Case Else.
        Select Case lblTipoStampa.Text
            ' Top-ten report: amounts come from column 3 and slice names from column 1. Exactly
            ' the first ten rows are plotted, so any row after the tenth is left out of both the
            ' slices and the percentages.
            Case "ARTICOLI TOP 10 ORDINATI"

                ' Rows 0 to 9 are read, so this report needs at least ten grid rows and exits
                ' with fewer. Each cell
                ' Value is converted to Double on assignment, so an empty (DBNull) or non-numeric
                ' cell throws InvalidCastException.
                If GridListaOrdini.Rows.Count < 10 Then Exit Sub
                arrValori = {GridListaOrdini.Rows(0).Cells(3).Value,
                            GridListaOrdini.Rows(1).Cells(3).Value,
                            GridListaOrdini.Rows(2).Cells(3).Value,
                            GridListaOrdini.Rows(3).Cells(3).Value,
                            GridListaOrdini.Rows(4).Cells(3).Value,
                            GridListaOrdini.Rows(5).Cells(3).Value,
                            GridListaOrdini.Rows(6).Cells(3).Value,
                            GridListaOrdini.Rows(7).Cells(3).Value,
                            GridListaOrdini.Rows(8).Cells(3).Value,
                            GridListaOrdini.Rows(9).Cells(3).Value}

                ' Column 1 supplies the slice names in the same row order as the amounts above, so
                ' the name in row i labels the amount in row i.
                arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value,
                                GridListaOrdini.Rows(6).Cells(1).Value,
                                GridListaOrdini.Rows(7).Cells(1).Value,
                                GridListaOrdini.Rows(8).Cells(1).Value,
                                GridListaOrdini.Rows(9).Cells(1).Value}

                Dim nomeSerieInv As String = Nothing

                'Pulisco eventuali precedenti serie ed eventuali titoli
                Chart3.Series.Clear()
                Chart3.Titles.Clear()

                nomeSerieInv = "ChartInv"
                ' Chart3 was cleared just before this, so ChartInv is its only series. Series(0)
                ' and Series(nomeSerieInv) below therefore reach the same object. Adding a second
                ' series with a name already in the collection would throw, which the clear
                ' prevents on repeated clicks.
                Chart3.Series.Add(nomeSerieInv)

                'Assegno i valori alla serie di dati
                Chart3.Series(nomeSerieInv).Points.DataBindXY(arrEtichette, arrValori)

                'Imposto il colore delle pop
                With Chart3.ChartAreas(0)
                    ' The chart area at index 0 must already exist on Chart3, because Series.Clear
                    ' and Titles.Clear do not remove chart areas.
                    .BackColor = Color.Azure
                    .ShadowColor = Color.Red
                    .Area3DStyle.Enable3D = True
                End With

                'Imposto il colore delle fette nel caso in cui non utilizzi un tema particolare
                Chart3.Series(nomeSerieInv).Points(0).Color = Color.MediumSeaGreen
                ' Only the first three slices get explicit colours; slices four to ten keep the
                ' colours the chart assigns from its palette. Indexes 0 to 2 exist here because
                ' exactly ten points were bound.
                Chart3.Series(nomeSerieInv).Points(1).Color = Color.PaleGreen
                Chart3.Series(nomeSerieInv).Points(2).Color = Color.LawnGreen

                'Imposto l'etichetta pop con proprieta predefinita Text di arrEtichette
                Chart3.Series(nomeSerieInv).ChartType = DataVisualization.Charting.SeriesChartType.Pie

                ' Titles.Add returns the new Title, which is then styled. Because titles were
                ' cleared, it is also Titles.Item(0), and the block below gives it a size-10 font,
                ' so the size-11 font set here is not the one displayed.
                Dim t1 As Title = Chart3.Titles.Add("ARTICOLI TOP 10 ORDINATI")

                With t1
                    .ForeColor = System.Drawing.Color.Black
                    .BackColor = Color.LightBlue
                    .Font = New Font("Segoe UI", 11, FontStyle.Bold)
                    .BorderColor = Color.Black
                End With

                With Chart3
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    .Series(0).XValueMember = "Codice"
                    .Series(0).YValueMembers = "Importo"

                    ' #PERCENT is a chart keyword replaced per point by its share of the series
                    ' total. For example, amounts 600 and 200 among ten rows summing to 2000 show
                    ' as 30 and 10 percent.
                    .Series(0).Label = " #PERCENT"
                    ' Each legend entry stacks three lines: the slice name from #VALX, the amount
                    ' as € with two decimals from #VALY{N2}, and the percentage. An amount of
                    ' 1234.5 appears with two decimals, grouped by the current culture.
                    .Series(0).LegendText = "#VALX " & vbCrLf & "€ #VALY{N2}" & vbCrLf & " #PERCENT"
                    ' PieLabelStyle is a custom series attribute; the value inside places the
                    ' percentage labels on the slices themselves.
                    .Series(0)("PieLabelStyle") = "inside"

                    .Series(0).Font = New Font("Segoe UI", 9, FontStyle.Bold)
                    .Series(0).LabelForeColor = Color.Black

                    .Titles.Item(0).Font = New Font("Segoe UI", 10, FontStyle.Bold)
                    ' Legends.Item(0) needs a legend already defined on Chart3, since the clears
                    ' above leave legends in place. This branch does not set Enabled, so the
                    ' legend keeps whatever state it had.
                    .Legends.Item(0).Font = New Font("Segoe UI", 9, FontStyle.Bold)
                End With

            ' Category report: amounts come from column 2 and names from column 1. The If blocks
            ' choose the array length from the row count. Ten or more rows give ten slices from
            ' the first ten rows; two to nine rows give one slice per row. For example, 14 rows
            ' plot rows 0 to 9 and 4 rows plot rows 0 to 3.
            Case "ORDINATO PER CATEGORIA CLIENTE"

                If GridListaOrdini.Rows.Count >= 10 Then

                    ' Each element is converted to Double here, before Chart3 is cleared. An empty
                    ' or non-numeric cell in column 2 therefore throws while the previous chart is
                    ' still intact.
                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                             GridListaOrdini.Rows(1).Cells(2).Value,
                             GridListaOrdini.Rows(2).Cells(2).Value,
                             GridListaOrdini.Rows(3).Cells(2).Value,
                             GridListaOrdini.Rows(4).Cells(2).Value,
                             GridListaOrdini.Rows(5).Cells(2).Value,
                             GridListaOrdini.Rows(6).Cells(2).Value,
                             GridListaOrdini.Rows(7).Cells(2).Value,
                             GridListaOrdini.Rows(8).Cells(2).Value,
                             GridListaOrdini.Rows(9).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value,
                                GridListaOrdini.Rows(6).Cells(1).Value,
                                GridListaOrdini.Rows(7).Cells(1).Value,
                                GridListaOrdini.Rows(8).Cells(1).Value,
                                GridListaOrdini.Rows(9).Cells(1).Value}

                End If

                ' The exact-count blocks are separate If statements rather than ElseIf, but the
                ' tested counts are distinct and none overlaps the ten-or-more test, so at most
                ' one block assigns the arrays.
                If GridListaOrdini.Rows.Count = 9 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value,
                            GridListaOrdini.Rows(3).Cells(2).Value,
                            GridListaOrdini.Rows(4).Cells(2).Value,
                            GridListaOrdini.Rows(5).Cells(2).Value,
                            GridListaOrdini.Rows(6).Cells(2).Value,
                            GridListaOrdini.Rows(7).Cells(2).Value,
                            GridListaOrdini.Rows(8).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value,
                                GridListaOrdini.Rows(6).Cells(1).Value,
                                GridListaOrdini.Rows(7).Cells(1).Value,
                                GridListaOrdini.Rows(8).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 8 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value,
                            GridListaOrdini.Rows(3).Cells(2).Value,
                            GridListaOrdini.Rows(4).Cells(2).Value,
                            GridListaOrdini.Rows(5).Cells(2).Value,
                            GridListaOrdini.Rows(6).Cells(2).Value,
                            GridListaOrdini.Rows(7).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value,
                                GridListaOrdini.Rows(6).Cells(1).Value,
                                GridListaOrdini.Rows(7).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 7 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value,
                            GridListaOrdini.Rows(3).Cells(2).Value,
                            GridListaOrdini.Rows(4).Cells(2).Value,
                            GridListaOrdini.Rows(5).Cells(2).Value,
                            GridListaOrdini.Rows(6).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value,
                                GridListaOrdini.Rows(6).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 6 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value,
                            GridListaOrdini.Rows(3).Cells(2).Value,
                            GridListaOrdini.Rows(4).Cells(2).Value,
                            GridListaOrdini.Rows(5).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 5 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value,
                            GridListaOrdini.Rows(3).Cells(2).Value,
                            GridListaOrdini.Rows(4).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 4 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value,
                            GridListaOrdini.Rows(3).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value}


                End If

                If GridListaOrdini.Rows.Count = 3 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value,
                            GridListaOrdini.Rows(2).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 2 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                            GridListaOrdini.Rows(1).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value}

                End If

                ' A single row or an empty grid exits here, after Chart3 was already made visible,
                ' so the chart keeps whatever series and title it showed before.
                If GridListaOrdini.Rows.Count <= 1 Then Exit Sub

                ' At least two rows were read by this point, so both arrays are set and at least
                ' two points are bound. That is why Points(1) can be coloured without a check
                ' below.
                Dim nomeSerieInv As String = Nothing

                'Pulisco eventuali precedenti serie ed eventuali titoli
                Chart3.Series.Clear()
                Chart3.Titles.Clear()

                nomeSerieInv = "ChartInv"
                Chart3.Series.Add(nomeSerieInv)

                'Assegno i valori alla serie di dati
                Chart3.Series(nomeSerieInv).Points.DataBindXY(arrEtichette, arrValori)

                'Imposto il colore delle pop
                With Chart3.ChartAreas(0)
                    .BackColor = Color.Azure
                    .ShadowColor = Color.Red
                    .Area3DStyle.Enable3D = True
                End With

                'Imposto il colore delle fette nel caso in cui non utilizzi un tema particolare
                Chart3.Series(nomeSerieInv).Points(0).Color = Color.MediumSeaGreen
                ' The same three-colour rule applies, and the third colour is set only when at
                ' least three points are bound.
                Chart3.Series(nomeSerieInv).Points(1).Color = Color.PaleGreen
                If Chart3.Series(nomeSerieInv).Points.Count > 2 Then
                    Chart3.Series(nomeSerieInv).Points(2).Color = Color.LawnGreen
                End If

                'Imposto l'etichetta pop con proprieta predefinita Text di arrEtichette
                Chart3.Series(nomeSerieInv).ChartType = DataVisualization.Charting.SeriesChartType.Pie

                Dim t1 As Title = Chart3.Titles.Add("ORDINATO PER CATEGORIA CLIENTE")

                With t1
                    .ForeColor = System.Drawing.Color.Black
                    .BackColor = Color.LightBlue
                    .Font = New Font("Segoe UI", 11, FontStyle.Bold)
                    .BorderColor = Color.Black
                End With

                With Chart3
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    .Series(0).XValueMember = "Categoria"
                    .Series(0).YValueMembers = "Importo"
                    .Series(0).Label = " #PERCENT"
                    .Series(0).LegendText = "#VALX " & vbCrLf & "€ #VALY{N2}" & vbCrLf & " #PERCENT"
                    .Series(0)("PieLabelStyle") = "inside"

                    .Series(0).Font = New Font("Segoe UI", 9, FontStyle.Bold)
                    .Series(0).LabelForeColor = Color.Black

                    .Titles.Item(0).Font = New Font("Segoe UI", 10, FontStyle.Bold)
                    .Legends.Item(0).Font = New Font("Segoe UI", 9, FontStyle.Bold)
                End With

                ' The legend is switched on explicitly in this branch and in the discount-family
                ' branch.
                Chart3.Legends.Item(0).Enabled = True

            ' Discount-family report: same columns as the category report, but only grids of six
            ' or more rows fill the arrays. Ten or more rows still plot just the first ten.
            Case "ORDINATO PER FAMIGLIA SCONTISTICA"
                If GridListaOrdini.Rows.Count >= 10 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                             GridListaOrdini.Rows(1).Cells(2).Value,
                             GridListaOrdini.Rows(2).Cells(2).Value,
                             GridListaOrdini.Rows(3).Cells(2).Value,
                             GridListaOrdini.Rows(4).Cells(2).Value,
                             GridListaOrdini.Rows(5).Cells(2).Value,
                             GridListaOrdini.Rows(6).Cells(2).Value,
                             GridListaOrdini.Rows(7).Cells(2).Value,
                             GridListaOrdini.Rows(8).Cells(2).Value,
                             GridListaOrdini.Rows(9).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                                GridListaOrdini.Rows(1).Cells(1).Value,
                                GridListaOrdini.Rows(2).Cells(1).Value,
                                GridListaOrdini.Rows(3).Cells(1).Value,
                                GridListaOrdini.Rows(4).Cells(1).Value,
                                GridListaOrdini.Rows(5).Cells(1).Value,
                                GridListaOrdini.Rows(6).Cells(1).Value,
                                GridListaOrdini.Rows(7).Cells(1).Value,
                                GridListaOrdini.Rows(8).Cells(1).Value,
                                GridListaOrdini.Rows(9).Cells(1).Value}

                End If

                ' As in the category report, only one of the count blocks can match, and each
                ' reads every row from index 0 up to the count.
                If GridListaOrdini.Rows.Count = 9 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                           GridListaOrdini.Rows(1).Cells(2).Value,
                           GridListaOrdini.Rows(2).Cells(2).Value,
                           GridListaOrdini.Rows(3).Cells(2).Value,
                           GridListaOrdini.Rows(4).Cells(2).Value,
                           GridListaOrdini.Rows(5).Cells(2).Value,
                           GridListaOrdini.Rows(6).Cells(2).Value,
                           GridListaOrdini.Rows(7).Cells(2).Value,
                           GridListaOrdini.Rows(8).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                               GridListaOrdini.Rows(1).Cells(1).Value,
                               GridListaOrdini.Rows(2).Cells(1).Value,
                               GridListaOrdini.Rows(3).Cells(1).Value,
                               GridListaOrdini.Rows(4).Cells(1).Value,
                               GridListaOrdini.Rows(5).Cells(1).Value,
                               GridListaOrdini.Rows(6).Cells(1).Value,
                               GridListaOrdini.Rows(7).Cells(1).Value,
                               GridListaOrdini.Rows(8).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 8 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                           GridListaOrdini.Rows(1).Cells(2).Value,
                           GridListaOrdini.Rows(2).Cells(2).Value,
                           GridListaOrdini.Rows(3).Cells(2).Value,
                           GridListaOrdini.Rows(4).Cells(2).Value,
                           GridListaOrdini.Rows(5).Cells(2).Value,
                           GridListaOrdini.Rows(6).Cells(2).Value,
                           GridListaOrdini.Rows(7).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                               GridListaOrdini.Rows(1).Cells(1).Value,
                               GridListaOrdini.Rows(2).Cells(1).Value,
                               GridListaOrdini.Rows(3).Cells(1).Value,
                               GridListaOrdini.Rows(4).Cells(1).Value,
                               GridListaOrdini.Rows(5).Cells(1).Value,
                               GridListaOrdini.Rows(6).Cells(1).Value,
                               GridListaOrdini.Rows(7).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 7 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                           GridListaOrdini.Rows(1).Cells(2).Value,
                           GridListaOrdini.Rows(2).Cells(2).Value,
                           GridListaOrdini.Rows(3).Cells(2).Value,
                           GridListaOrdini.Rows(4).Cells(2).Value,
                           GridListaOrdini.Rows(5).Cells(2).Value,
                           GridListaOrdini.Rows(6).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                               GridListaOrdini.Rows(1).Cells(1).Value,
                               GridListaOrdini.Rows(2).Cells(1).Value,
                               GridListaOrdini.Rows(3).Cells(1).Value,
                               GridListaOrdini.Rows(4).Cells(1).Value,
                               GridListaOrdini.Rows(5).Cells(1).Value,
                               GridListaOrdini.Rows(6).Cells(1).Value}

                End If

                If GridListaOrdini.Rows.Count = 6 Then

                    arrValori = {GridListaOrdini.Rows(0).Cells(2).Value,
                           GridListaOrdini.Rows(1).Cells(2).Value,
                           GridListaOrdini.Rows(2).Cells(2).Value,
                           GridListaOrdini.Rows(3).Cells(2).Value,
                           GridListaOrdini.Rows(4).Cells(2).Value,
                           GridListaOrdini.Rows(5).Cells(2).Value}

                    arrEtichette = {GridListaOrdini.Rows(0).Cells(1).Value,
                               GridListaOrdini.Rows(1).Cells(1).Value,
                               GridListaOrdini.Rows(2).Cells(1).Value,
                               GridListaOrdini.Rows(3).Cells(1).Value,
                               GridListaOrdini.Rows(4).Cells(1).Value,
                               GridListaOrdini.Rows(5).Cells(1).Value}

                End If

                ' With five rows or fewer no block above assigned the arrays, so arrEtichette is
                ' still Nothing. The clears below still run, leaving Chart3 with an empty ChartInv
                ' series and no title.
                Dim nomeSerieInv As String = Nothing

                'Pulisco eventuali precedenti serie ed eventuali titoli
                Chart3.Series.Clear()
                Chart3.Titles.Clear()

                nomeSerieInv = "ChartInv"
                Chart3.Series.Add(nomeSerieInv)

                'Assegno i valori alla serie di dati
                If Not IsNothing(arrEtichette) Then

                    ' Reached only with six to ten points bound, so Points(0) to Points(2)
                    ' coloured below always exist.
                    Chart3.Series(nomeSerieInv).Points.DataBindXY(arrEtichette, arrValori)

                    'Imposto il colore delle pop
                    With Chart3.ChartAreas(0)
                        .BackColor = Color.Azure
                        .ShadowColor = Color.Red
                        .Area3DStyle.Enable3D = True
                    End With

                    'Imposto il colore delle fette nel caso in cui non utilizzi un tema particolare
                    Chart3.Series(nomeSerieInv).Points(0).Color = Color.MediumSeaGreen
                    Chart3.Series(nomeSerieInv).Points(1).Color = Color.PaleGreen
                    Chart3.Series(nomeSerieInv).Points(2).Color = Color.LawnGreen

                    'Imposto l'etichetta pop con proprieta predefinita Text di arrEtichette
                    Chart3.Series(nomeSerieInv).ChartType = DataVisualization.Charting.SeriesChartType.Pie

                    ' As in the other branches, this title becomes Titles.Item(0), and the size-10
                    ' font set below replaces the size-11 font given here.
                    Dim t1 As Title = Chart3.Titles.Add("ORDINATO PER FAMIGLIA SCONTISTICA")

                    With t1
                        .ForeColor = System.Drawing.Color.Black
                        .BackColor = Color.LightBlue
                        .Font = New Font("Segoe UI", 11, FontStyle.Bold)
                        .BorderColor = Color.Black
                    End With

                    With Chart3
                        .ChartAreas(0).Area3DStyle.Enable3D = True
                        .Series(0).XValueMember = "Scontistica"
                        .Series(0).YValueMembers = "Importo"
                        .Series(0).Label = " #PERCENT"
                        .Series(0).LegendText = "#VALX " & vbCrLf & "€ #VALY{N2}" & vbCrLf & " #PERCENT"
                        .Series(0)("PieLabelStyle") = "inside"

                        .Series(0).Font = New Font("Segoe UI", 9, FontStyle.Bold)
                        .Series(0).LabelForeColor = Color.Black

                        .Titles.Item(0).Font = New Font("Segoe UI", 10, FontStyle.Bold)
                        .Legends.Item(0).Font = New Font("Segoe UI", 9, FontStyle.Bold)
                    End With

                    Chart3.Legends.Item(0).Enabled = True

                    ' Addresses the series both by nomeSerieInv and by the literal ChartInv; both
                    ' names reach the single series added above.
                    Chart3.Series(nomeSerieInv)("PieLabelStyle") = "inside"
                    Chart3.Series("ChartInv").IsValueShownAsLabel = True
                    Chart3.Series("ChartInv").IsValueShownAsLabel = True


                End If


            ' For an unknown report name, the message box blocks until it is dismissed, and then
            ' RadioButton2 is checked from code. If both radio buttons share a container, this
            ' unchecks RadioButton1, which raises this handler again, and that call stops at the
            ' first guard.
            Case Else
                MsgBox("ATTENZIONE ! - Grafico a torta non disponibile", MsgBoxStyle.Critical)
                RadioButton2.Checked = True

        End Select

    End Sub

End Class
