' Splits an invoice total into instalments and fills the Lista grid with one row per instalment,
' holding its due date, its amount and the date again. CalcolaDateERate1 finds each due month by
' adding day offsets to the start month, counting 30 days as one month, and moves to the next year
' past December. It calls UltimaRata1 for the final instalment so that this one absorbs the
' rounding left by the two-decimal shares. The VAT total can go into the first instalment, either
' on its own or on top of that instalment's share.
Partial Public Class frmImport
    Inherits Form

    Sub CalcolaDateERate1(ImportoFattura As Double, DataDecorrenza As String, Numrate As Integer, PrimaRata As Integer, IntervalloRate As Integer, MeseEscluso As Integer, FineMese As String, IvaSuPR As String, AQuantiGG As Integer, TotaleIva As Double)

        Dim CMese As String
        Dim Giorno As String
        Dim CAnno As String
        Dim MeseIniziale As Integer
        Dim DataRata As String

        Dim ImportoRata, Imponibile, Iva As Double
        Dim TotRate, NumRig As Integer

        Dim PRSolaIva As Boolean

        CMese = ""
        Giorno = ""
        CAnno = ""
        DataRata = ""

        ' DataDecorrenza is read by position: characters 1-2 as the day, 4-5 as the month and 7-10
        ' as the year, so any other layout makes CInt throw or gives a wrong month.
        MeseIniziale = CInt(Mid(DataDecorrenza, 4, 2))
        CAnno = Mid(DataDecorrenza, 7, 4)

        ' Clearing first means each call replaces the grid's rows instead of adding to them.
        Lista.Rows.Clear()

        ' VB evaluates the For bound once, so reducing Numrate inside the loop does not shorten
        ' it.
        For NumRig = 1 To Numrate

            If NumRig = 1 Then

                PRSolaIva = IvaSuPR = "" Or IvaSuPR = ""

                If PRSolaIva Then
                    ' With AQuantiGG set, the first row holds only the VAT and the taxable rest is
                    ' spread over one instalment fewer: 1220 with 220 VAT over 3 gives 220, 500,
                    ' 500.
                    If AQuantiGG <> 0 Then
                        ImportoRata = TotaleIva
                        Imponibile = ImportoFattura - TotaleIva
                        ImportoFattura = Imponibile
                        Numrate = Numrate - 1
                    Else
                        ' Here the first row is its share of the taxable amount plus all the VAT:
                        ' 1220 with 220 VAT over 3 gives 553.33, then 333.33 twice.
                        Iva = TotaleIva
                        Imponibile = ImportoFattura - TotaleIva
                        ImportoRata = Imponibile / Numrate + Iva
                        ImportoFattura = Imponibile
                    End If
                Else
                    ImportoRata = Format(ImportoFattura / Numrate, "")
                End If

                ' AQuantiGG, when non-zero, replaces PrimaRata as the first offset in days, and
                ' Int drops any part-month, so month 11 plus 60 days gives 13, which becomes
                ' January of the next year.
                If AQuantiGG <> 0 Then
                    PrimaRata = AQuantiGG
                    CMese = Int(Val(Val(MeseIniziale) + Val(PrimaRata) / 30))
                    If CMese > 12 Then
                        CMese = Val(CMese) - 12
                        CAnno = CDbl(CAnno) + 1
                    End If
                Else
                    CMese = Int(Val(Val(MeseIniziale) + Val(PrimaRata) / 30))
                    If CMese > 12 Then
                        CMese = Val(CMese) - 12
                        CAnno = CDbl(CAnno) + 1
                    End If
                End If

                If Len(CMese) = 1 Then
                    CMese = "" & CMese
                End If

                ' A fractional month, such as 4.5 from a 45-day interval, is cut to its whole part
                ' here, and the next instalment adds to that cut value.
                If Len(CMese) > 2 Then
                    CMese = Int(CMese)
                End If

                ' The day either comes from the month value alone or is taken from the start date
                ' and then adjusted for certain months, depending on FineMese.
                If FineMese = "" Or FineMese = "" Then
                    If CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Then
                        Giorno = ""
                    End If

                    If CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Then
                        Giorno = ""
                    End If

                    If CMese = "" Then
                        Giorno = ""
                    End If
                Else
                    Giorno = Mid(DataDecorrenza, 1, 2)

                    If (Giorno = "" Or Giorno = "" Or Giorno = "") And CMese = "" Then
                        Giorno = ""
                    End If

                    If Giorno = "" And (CMese = "" Or CMese = "" Or CMese = "" Or CMese = "") Then
                        Giorno = ""
                    End If

                    If (Giorno = "" Or Giorno = "") And CMese = "" Then
                        Giorno = ""
                    End If
                End If

                DataRata = Giorno & "" & CMese & "" & CAnno

                Lista.Rows.Insert(Lista.RowCount, New String() {DataRata, Format(ImportoRata, ""), DataRata})

            End If

            If NumRig > 1 Then

                ' When the first row held only VAT, Numrate was lowered by one, so the last row is
                ' Numrate + 1. That row goes through UltimaRata1 so that the shares add up to the
                ' total.
                If NumRig = If(PRSolaIva And AQuantiGG <> 0, Numrate + 1, Numrate) Then
                    ImportoRata = UltimaRata1(ImportoFattura, ImportoFattura / Numrate, Numrate)
                Else
                    ImportoRata = ImportoFattura / Numrate
                End If

                If AQuantiGG <> 0 Then
                    If NumRig = 2 Then
                        ' The first taxable row after a VAT-only row repeats the first row's
                        ' month. The year is not raised again because the first row already did
                        ' that for the same month.
                        PrimaRata = AQuantiGG
                        CMese = Int(Val(Val(MeseIniziale) + Val(PrimaRata) / 30))
                        If CMese > 12 Then
                            CMese = Val(CMese) - 12
                        End If
                    Else
                        ' Later rows step on from the previous month by IntervalloRate/30.
                        CMese = CDbl(CMese) + Val(IntervalloRate) / 30
                    End If
                Else
                    CMese = CDbl(CMese) + Val(IntervalloRate) / 30
                End If

                If CMese > 12 Then
                    CMese = Val(CMese) - 12
                    CAnno = CDbl(CAnno) + 1
                End If

                If Len(CMese) = 1 Then
                    CMese = "" & CMese
                End If

                If Len(CMese) > 2 Then
                    CMese = Int(CMese)
                End If

                If FineMese = "" Or FineMese = "" Then
                    If CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Then
                        Giorno = ""
                    End If

                    If CMese = "" Or CMese = "" Or CMese = "" Or CMese = "" Then
                        Giorno = ""
                    End If

                    If CMese = "" Then
                        Giorno = ""
                    End If
                Else
                    Giorno = Mid(DataDecorrenza, 1, 2)

                    If (Giorno = "" Or Giorno = "" Or Giorno = "") And CMese = "" Then
                        Giorno = ""
                    End If

                    If Giorno = "" And (CMese = "" Or CMese = "" Or CMese = "" Or CMese = "") Then
                        Giorno = ""
                    End If

                    If (Giorno = "" Or Giorno = "") And CMese = "" Then
                        Giorno = ""
                    End If
                End If

                DataRata = Giorno & "" & CMese & "" & CAnno

                Lista.Rows.Insert(Lista.RowCount, New String() {DataRata, Format(ImportoRata, ""), DataRata})

            End If

        Next

    End Sub

    ''' <summary>
    ''' Rounds the share to two decimals and subtracts from it the amount by which Numrate rounded
    ''' shares exceed TotaleRate: 1000 over 3 gives 333.33, an excess of 999.99 - 1000 = -0.01, so
    ''' the last instalment is 333.34.
    ''' </summary>
    Function UltimaRata1(TotaleRate As Double, ImportoRata As Double, Numrate As Integer) As Double

        Dim TotaleImponibile, AttualeImponibile, NewImp As Double

        AttualeImponibile = Format(ImportoRata, "0.00")

        NewImp = Format(Numrate * AttualeImponibile - TotaleRate, "0.00")

        TotaleImponibile = AttualeImponibile - NewImp

        Return TotaleImponibile

    End Function
End Class
