' Saves one commission-payment entry. It reads twelve monthly amounts for each of three parties
' from the form, writes them to a fattprovpag1 row (a new row, or the one whose idriga is in
' txtIDRiga), and works out the accrued totals, the residuals and a T/P status. It then copies
' those results onto the matching fattprovpag invoice row. A normal save fills the company, agent
' and sub-agent month columns. The extra path, taken only after a Yes on an existing row that
' already has a year, writes the company months into the Az2 columns instead. SommaMesi lets each
' path add the company months stored by the other path.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO.Directory
Imports System.Data.OleDb
Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the save icons of the three tabs and the one beside the year. It saves the
    ''' monthly amounts from the text boxes into fattprovpag1, then copies the totals and status
    ''' onto the invoice row in fattprovpag.
    ''' TextBox1-12 hold the company amounts, 13-24 the agent amounts and 25-36 the sub-agent
    ''' amounts, one per month.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click, PictureBox3.Click, PictureBox5.Click, PictureBox8.Click

        ' Month values parsed from the boxes. Each one stays 0 when its box is empty, so the
        ' totals below always add twelve numbers.
        Dim Riga01Az As Double = 0 'Riga 01
        Dim Riga02Az As Double = 0 'Riga 02
        Dim Riga03Az As Double = 0 'Riga 03
        Dim Riga04Az As Double = 0 'Riga 04
        Dim Riga05Az As Double = 0 'Riga 05
        Dim Riga06Az As Double = 0 'Riga 06
        Dim Riga07Az As Double = 0 'Riga 07
        Dim Riga08Az As Double = 0 'Riga 08
        Dim Riga09Az As Double = 0 'Riga 09
        Dim Riga10Az As Double = 0 'Riga 10
        Dim Riga11Az As Double = 0 'Riga 11
        Dim Riga12Az As Double = 0 'Riga 12
        Dim TotaleAz As Double = 0
        Dim Riga01Ag As Double = 0 'Riga 01
        Dim Riga02Ag As Double = 0 'Riga 02
        Dim Riga03Ag As Double = 0 'Riga 03
        Dim Riga04Ag As Double = 0 'Riga 04
        Dim Riga05Ag As Double = 0 'Riga 05
        Dim Riga06Ag As Double = 0 'Riga 06
        Dim Riga07Ag As Double = 0 'Riga 07
        Dim Riga08Ag As Double = 0 'Riga 08
        Dim Riga09Ag As Double = 0 'Riga 09
        Dim Riga10Ag As Double = 0 'Riga 10
        Dim Riga11Ag As Double = 0 'Riga 11
        Dim Riga12Ag As Double = 0 'Riga 12
        Dim TotaleAg As Double = 0
        Dim Riga01Ag1 As Double = 0 'Riga 01
        Dim Riga02Ag1 As Double = 0 'Riga 02
        Dim Riga03Ag1 As Double = 0 'Riga 03
        Dim Riga04Ag1 As Double = 0 'Riga 04
        Dim Riga05Ag1 As Double = 0 'Riga 05
        Dim Riga06Ag1 As Double = 0 'Riga 06
        Dim Riga07Ag1 As Double = 0 'Riga 07
        Dim Riga08Ag1 As Double = 0 'Riga 08
        Dim Riga09Ag1 As Double = 0 'Riga 09
        Dim Riga10Ag1 As Double = 0 'Riga 10
        Dim Riga11Ag1 As Double = 0 'Riga 11
        Dim Riga12Ag1 As Double = 0 'Riga 12
        Dim TotaleAg1 As Double = 0
        ' Accrued totals shown back on the form. Impaz, Impag and Impag1 take the amounts already
        ' entered in the three importo boxes, which are subtracted to give the residuals.
        Dim NuovoMat As Double = 0
        Dim NuovoMatAg As Double = 0
        Dim NuovoMat1 As Double = 0
        Dim Impaz As Double = 0
        Dim Impag As Double = 0
        Dim Impag1 As Double = 0
        ' Holds the "T" or "P" status. The same value is written to both fattprovpag1 and
        ' fattprovpag.
        Dim computata As String = ""

        '*** CONTROLLI ***
        If cbComp1.Text = "" Then
            ' The check runs before any connection opens, so a missing year leaves both tables
            ' untouched. The year ends up in competenza on a normal save and in competenza2 on the
            ' extra path.
            MsgBox("ATTENZIONE !!! - Devi specificare l'anno di competenza.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The connection opens before the Try. From the Try onward, the Finally closes it on every
        ' exit, including both GoTo jumps and any exception.
        Dim Cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim strsql As String = ""
        Cn.ConnectionString = strConn
        Cn.Open()
        Try

        ' Backslashes and single quotes are doubled so the id stays inside the quoted literal.
        ' With no id, "WHERE 0" matches nothing, and the empty recordset is then filled by AddNew.
        If txtIDRiga.Text <> "" Then
            strsql = "SELECT * FROM fattprovpag1 WHERE idriga= '" & txtIDRiga.Text.Replace("\", "\\").Replace("'", "''") & "'"
        Else
            strsql = "SELECT * FROM fattprovpag1 WHERE 0"
        End If

        ' The recordset must be updatable because fields are written and then sent with UpdateBatch.
        rs.Open(strsql, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The extra prompt appears only for an existing row whose competenza is already set. Yes
        ' jumps to COMP_EXTRA and skips the normal save completely; No saves normally and
        ' overwrites that year.
        If txtIDRiga.Text <> "" Then
            If rs.Fields("competenza").Value.ToString <> "" Then
                Dim chiedi As MsgBoxResult = MsgBox("E' Competenza EXTRA?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If chiedi = MsgBoxResult.Yes Then GoTo COMP_EXTRA
            End If
        End If


        ' Only a new entry gets AddNew. Otherwise every field below is written onto the current
        ' record returned by the idriga query.
        If txtIDRiga.Text = "" Then
            rs.AddNew()
        End If

        ' Each non-empty box is converted to Double by implicit conversion under the current
        ' culture. Non-numeric text throws, and because the Try has no Catch, the Finally closes
        ' everything and the handler exits before UpdateBatch writes anything.
        If TextBox1.Text <> "" Then
            Riga01Az = TextBox1.Text
        Else
            Riga01Az = 0
        End If
        If TextBox2.Text <> "" Then
            Riga02Az = TextBox2.Text
        Else
            Riga02Az = 0
        End If
        If TextBox3.Text <> "" Then
            Riga03Az = TextBox3.Text
        Else
            Riga03Az = 0
        End If
        If TextBox4.Text <> "" Then
            Riga04Az = TextBox4.Text
        Else
            Riga04Az = 0
        End If
        If TextBox5.Text <> "" Then
            Riga05Az = TextBox5.Text
        Else
            Riga05Az = 0
        End If
        If TextBox6.Text <> "" Then
            Riga06Az = TextBox6.Text
        Else
            Riga06Az = 0
        End If
        If TextBox7.Text <> "" Then
            Riga07Az = TextBox7.Text
        Else
            Riga07Az = 0
        End If
        If TextBox8.Text <> "" Then
            Riga08Az = TextBox8.Text
        Else
            Riga08Az = 0
        End If
        If TextBox9.Text <> "" Then
            Riga09Az = TextBox9.Text
        Else
            Riga09Az = 0
        End If
        If TextBox10.Text <> "" Then
            Riga10Az = TextBox10.Text
        Else
            Riga10Az = 0
        End If
        If TextBox11.Text <> "" Then
            Riga11Az = TextBox11.Text
        Else
            Riga11Az = 0
        End If
        If TextBox12.Text <> "" Then
            Riga12Az = TextBox12.Text
        Else
            Riga12Az = 0
        End If
        ' Example: January 100 and February 200 with the other ten boxes empty give TotaleAz =
        ' 300.
        TotaleAz = Riga01Az + Riga02Az + Riga03Az + Riga04Az + Riga05Az + Riga06Az + Riga07Az + Riga08Az + Riga09Az + Riga10Az + Riga11Az + Riga12Az

        ' These fields come from the selected GridOrdini row by fixed cell index, so a row must be
        ' selected. Changing the grid's column order would move the wrong values into codman,
        ' numfat, datafat and the rest.
        rs.Fields("codman").Value = GridOrdini.CurrentRow.Cells(16).Value
        rs.Fields("codcli").Value = GridOrdini.CurrentRow.Cells(17).Value
        rs.Fields("codage").Value = GridOrdini.CurrentRow.Cells(19).Value
        rs.Fields("idpagam").Value = GridOrdini.CurrentRow.Cells(20).Value
        rs.Fields("tipo").Value = GridOrdini.CurrentRow.Cells(1).Value
        rs.Fields("numfat").Value = GridOrdini.CurrentRow.Cells(3).Value
        rs.Fields("datafat").Value = GridOrdini.CurrentRow.Cells(2).Value
        rs.Fields("totimpdoc").Value = GridOrdini.CurrentRow.Cells(6).Value

        ' The raw box text goes to the month columns, and the provider converts it. An empty box
        ' is stored as 0, not Null, so SommaMesi later reads a number for every month saved on
        ' this path.
        If TextBox1.Text <> "" Then
            rs.Fields("01Az").Value = TextBox1.Text
        Else
            rs.Fields("01Az").Value = 0
        End If
        If TextBox2.Text <> "" Then
            rs.Fields("02Az").Value = TextBox2.Text
        Else
            rs.Fields("02Az").Value = 0
        End If
        If TextBox3.Text <> "" Then
            rs.Fields("03Az").Value = TextBox3.Text
        Else
            rs.Fields("03Az").Value = 0
        End If
        If TextBox4.Text <> "" Then
            rs.Fields("04Az").Value = TextBox4.Text
        Else
            rs.Fields("04Az").Value = 0
        End If
        If TextBox5.Text <> "" Then
            rs.Fields("05Az").Value = TextBox5.Text
        Else
            rs.Fields("05Az").Value = 0
        End If
        If TextBox6.Text <> "" Then
            rs.Fields("06Az").Value = TextBox6.Text
        Else
            rs.Fields("06Az").Value = 0
        End If
        If TextBox7.Text <> "" Then
            rs.Fields("07Az").Value = TextBox7.Text
        Else
            rs.Fields("07Az").Value = 0
        End If
        If TextBox8.Text <> "" Then
            rs.Fields("08Az").Value = TextBox8.Text
        Else
            rs.Fields("08Az").Value = 0
        End If
        If TextBox9.Text <> "" Then
            rs.Fields("09Az").Value = TextBox9.Text
        Else
            rs.Fields("09Az").Value = 0
        End If
        If TextBox10.Text <> "" Then
            rs.Fields("10Az").Value = TextBox10.Text
        Else
            rs.Fields("10Az").Value = 0
        End If
        If TextBox11.Text <> "" Then
            rs.Fields("11Az").Value = TextBox11.Text
        Else
            rs.Fields("11Az").Value = 0
        End If
        If TextBox12.Text <> "" Then
            rs.Fields("12Az").Value = TextBox12.Text
        Else
            rs.Fields("12Az").Value = 0
        End If

        ' The company rate and base come from grid cells 7 and 8. The extra path reads the same
        ' two cells.
        rs.Fields("provvaz").Value = GridOrdini.CurrentRow.Cells(7).Value
        rs.Fields("impaz").Value = GridOrdini.CurrentRow.Cells(8).Value
        ' On a normal save maturatoAz is this year's total plus the extra-year months already on
        ' the row, as the extra path adds them the other way round.
        rs.Fields("maturatoAz").Value = TotaleAz + SommaMesi(rs, "Az2")

        ' NuovoMat is read back from the field just set. It feeds the residual here and impazL on
        ' the invoice row further down.
        NuovoMat = rs.Fields("maturatoAz").Value

        ' Both values are formatted to two decimals and converted back when subtracted. For
        ' example, accrued 450 with 300 paid shows a residual of 150, and 300.004 paid still gives
        ' 150.
        Impaz = txtImportoAz.Text
        txtMaturato.Text = NuovoMat
        txtResiduo.Text = Format(NuovoMat, "N2") - Format(Impaz, "N2")

        ' The agent months, TextBox13 to TextBox24, follow the same empty-means-zero rule as the
        ' company months.
        If TextBox13.Text <> "" Then
            Riga01Ag = TextBox13.Text
        Else
            Riga01Ag = 0
        End If
        If TextBox14.Text <> "" Then
            Riga02Ag = TextBox14.Text
        Else
            Riga02Ag = 0
        End If
        If TextBox15.Text <> "" Then
            Riga03Ag = TextBox15.Text
        Else
            Riga03Ag = 0
        End If
        If TextBox16.Text <> "" Then
            Riga04Ag = TextBox16.Text
        Else
            Riga04Ag = 0
        End If
        If TextBox17.Text <> "" Then
            Riga05Ag = TextBox17.Text
        Else
            Riga05Ag = 0
        End If
        If TextBox18.Text <> "" Then
            Riga06Ag = TextBox18.Text
        Else
            Riga06Ag = 0
        End If
        If TextBox19.Text <> "" Then
            Riga07Ag = TextBox19.Text
        Else
            Riga07Ag = 0
        End If
        If TextBox20.Text <> "" Then
            Riga08Ag = TextBox20.Text
        Else
            Riga08Ag = 0
        End If
        If TextBox21.Text <> "" Then
            Riga09Ag = TextBox21.Text
        Else
            Riga09Ag = 0
        End If
        If TextBox22.Text <> "" Then
            Riga10Ag = TextBox22.Text
        Else
            Riga10Ag = 0
        End If
        If TextBox23.Text <> "" Then
            Riga11Ag = TextBox23.Text
        Else
            Riga11Ag = 0
        End If
        If TextBox24.Text <> "" Then
            Riga12Ag = TextBox24.Text
        Else
            Riga12Ag = 0
        End If
        TotaleAg = Riga01Ag + Riga02Ag + Riga03Ag + Riga04Ag + Riga05Ag + Riga06Ag + Riga07Ag + Riga08Ag + Riga09Ag + Riga10Ag + Riga11Ag + Riga12Ag

        If TextBox13.Text <> "" Then
            rs.Fields("01Ag").Value = TextBox13.Text
        Else
            rs.Fields("01Ag").Value = 0
        End If
        If TextBox14.Text <> "" Then
            rs.Fields("02Ag").Value = TextBox14.Text
        Else
            rs.Fields("02Ag").Value = 0
        End If
        If TextBox15.Text <> "" Then
            rs.Fields("03Ag").Value = TextBox15.Text
        Else
            rs.Fields("03Ag").Value = 0
        End If
        If TextBox16.Text <> "" Then
            rs.Fields("04Ag").Value = TextBox16.Text
        Else
            rs.Fields("04Ag").Value = 0
        End If
        If TextBox17.Text <> "" Then
            rs.Fields("05Ag").Value = TextBox17.Text
        Else
            rs.Fields("05Ag").Value = 0
        End If
        If TextBox18.Text <> "" Then
            rs.Fields("06Ag").Value = TextBox18.Text
        Else
            rs.Fields("06Ag").Value = 0
        End If
        If TextBox19.Text <> "" Then
            rs.Fields("07Ag").Value = TextBox19.Text
        Else
            rs.Fields("07Ag").Value = 0
        End If
        If TextBox20.Text <> "" Then
            rs.Fields("08Ag").Value = TextBox20.Text
        Else
            rs.Fields("08Ag").Value = 0
        End If
        If TextBox21.Text <> "" Then
            rs.Fields("09Ag").Value = TextBox21.Text
        Else
            rs.Fields("09Ag").Value = 0
        End If
        If TextBox22.Text <> "" Then
            rs.Fields("10Ag").Value = TextBox22.Text
        Else
            rs.Fields("10Ag").Value = 0
        End If
        If TextBox23.Text <> "" Then
            rs.Fields("11Ag").Value = TextBox23.Text
        Else
            rs.Fields("11Ag").Value = 0
        End If
        If TextBox24.Text <> "" Then
            rs.Fields("12Ag").Value = TextBox24.Text
        Else
            rs.Fields("12Ag").Value = 0
        End If
        ' The agent rate and base come from grid cells 10 and 11.
        rs.Fields("provvag").Value = GridOrdini.CurrentRow.Cells(10).Value
        rs.Fields("impag").Value = GridOrdini.CurrentRow.Cells(11).Value
        ' Unlike maturatoAz, the agent total includes no extra-year columns. It is only the twelve
        ' months just entered.
        rs.Fields("maturatoAg").Value = TotaleAg

        NuovoMatAg = TotaleAg

        Impag = txtImportoAg.Text
        txtMaturatoAg.Text = NuovoMatAg
        ' The agent residual is computed like the company one. It is only displayed and has no
        ' effect on computata.
        txtResiduoAg.Text = Format(NuovoMatAg, "N2") - Format(Impag, "N2")

        ' The sub-agent months, TextBox25 to TextBox36, follow the same empty-means-zero rule.
        If TextBox25.Text <> "" Then
            Riga01Ag1 = TextBox25.Text
        Else
            Riga01Ag1 = 0
        End If
        If TextBox26.Text <> "" Then
            Riga02Ag1 = TextBox26.Text
        Else
            Riga02Ag1 = 0
        End If
        If TextBox27.Text <> "" Then
            Riga03Ag1 = TextBox27.Text
        Else
            Riga03Ag1 = 0
        End If
        If TextBox28.Text <> "" Then
            Riga04Ag1 = TextBox28.Text
        Else
            Riga04Ag1 = 0
        End If
        If TextBox29.Text <> "" Then
            Riga05Ag1 = TextBox29.Text
        Else
            Riga05Ag1 = 0
        End If
        If TextBox30.Text <> "" Then
            Riga06Ag1 = TextBox30.Text
        Else
            Riga06Ag1 = 0
        End If
        If TextBox31.Text <> "" Then
            Riga07Ag1 = TextBox31.Text
        Else
            Riga07Ag1 = 0
        End If
        If TextBox32.Text <> "" Then
            Riga08Ag1 = TextBox32.Text
        Else
            Riga08Ag1 = 0
        End If
        If TextBox33.Text <> "" Then
            Riga09Ag1 = TextBox33.Text
        Else
            Riga09Ag1 = 0
        End If
        If TextBox34.Text <> "" Then
            Riga10Ag1 = TextBox34.Text
        Else
            Riga10Ag1 = 0
        End If
        If TextBox35.Text <> "" Then
            Riga11Ag1 = TextBox35.Text
        Else
            Riga11Ag1 = 0
        End If
        If TextBox36.Text <> "" Then
            Riga12Ag1 = TextBox36.Text
        Else
            Riga12Ag1 = 0
        End If
        TotaleAg1 = Riga01Ag1 + Riga02Ag1 + Riga03Ag1 + Riga04Ag1 + Riga05Ag1 + Riga06Ag1 + Riga07Ag1 + Riga08Ag1 + Riga09Ag1 + Riga10Ag1 + Riga11Ag1 + Riga12Ag1

        If TextBox25.Text <> "" Then
            rs.Fields("01Ag1").Value = TextBox25.Text
        Else
            rs.Fields("01Ag1").Value = 0
        End If
        If TextBox26.Text <> "" Then
            rs.Fields("02Ag1").Value = TextBox26.Text
        Else
            rs.Fields("02Ag1").Value = 0
        End If
        If TextBox27.Text <> "" Then
            rs.Fields("03Ag1").Value = TextBox27.Text
        Else
            rs.Fields("03Ag1").Value = 0
        End If
        If TextBox28.Text <> "" Then
            rs.Fields("04Ag1").Value = TextBox28.Text
        Else
            rs.Fields("04Ag1").Value = 0
        End If
        If TextBox29.Text <> "" Then
            rs.Fields("05Ag1").Value = TextBox29.Text
        Else
            rs.Fields("05Ag1").Value = 0
        End If
        If TextBox30.Text <> "" Then
            rs.Fields("06Ag1").Value = TextBox30.Text
        Else
            rs.Fields("06Ag1").Value = 0
        End If
        If TextBox31.Text <> "" Then
            rs.Fields("07Ag1").Value = TextBox31.Text
        Else
            rs.Fields("07Ag1").Value = 0
        End If
        If TextBox32.Text <> "" Then
            rs.Fields("08Ag1").Value = TextBox32.Text
        Else
            rs.Fields("08Ag1").Value = 0
        End If
        If TextBox33.Text <> "" Then
            rs.Fields("09Ag1").Value = TextBox33.Text
        Else
            rs.Fields("09Ag1").Value = 0
        End If
        If TextBox34.Text <> "" Then
            rs.Fields("10Ag1").Value = TextBox34.Text
        Else
            rs.Fields("10Ag1").Value = 0
        End If
        If TextBox35.Text <> "" Then
            rs.Fields("11Ag1").Value = TextBox35.Text
        Else
            rs.Fields("11Ag1").Value = 0
        End If
        If TextBox36.Text <> "" Then
            rs.Fields("12Ag1").Value = TextBox36.Text
        Else
            rs.Fields("12Ag1").Value = 0
        End If
        ' The sub-agent rate and base come from grid cells 13 and 14.
        rs.Fields("provvag1").Value = GridOrdini.CurrentRow.Cells(13).Value
        rs.Fields("impag1").Value = GridOrdini.CurrentRow.Cells(14).Value
        rs.Fields("maturatoAg1").Value = TotaleAg1

        ' Only the company residual decides the status. "0,00" or "0" gives T, and anything else,
        ' including a negative residual, gives P. Example: 450 accrued with 450 paid gives a
        ' residual of 0 and status T; with 300 paid the residual is 150 and the status is P.
        If txtResiduo.Text = "0,00" Or txtResiduo.Text = "0" Then
            computata = "T"
        Else
            computata = "P"
        End If

        rs.Fields("computata").Value = computata

        ' The sub-agent residual is likewise only displayed.
        NuovoMat1 = TotaleAg1

        Impag1 = txtImportoAg1.Text
        txtMaturatoAg1.Text = NuovoMat1
        txtResiduoAg1.Text = Format(NuovoMat1, "N2") - Format(Impag1, "N2")
        ' Writing the year here means the next save of this row will ask the extra question, since
        ' competenza is no longer empty.
        rs.Fields("competenza").Value = cbComp1.Text
        ' The entry row is committed before the invoice row is touched. If the invoice update
        ' below throws, fattprovpag1 keeps the new values.
        rs.UpdateBatch()
        rs.Close()

        ' The invoice row is found by the number, date and code in the form boxes, not by the grid
        ' cells copied above. The two must refer to the same invoice for the totals to land on the
        ' right row.
        Dim NumDoc As String = txtNumDoc.Text
        Dim DataDoc As String = txtDataDoc.Text
        Dim CodMan As String = txtIDMan1.Text
        Dim rsF As New ADODB.Recordset

        strsql = "select * FROM fattprovpag WHERE numfat ='" & NumDoc.Replace("\", "\\").Replace("'", "''") & "' AND datafat = '" & DateMySql(DataDoc) & "' AND codman = '" & CodMan.Replace("\", "\\").Replace("'", "''") & "'"
        ' The fields below are written onto the current record of this query, so a matching
        ' fattprovpag row must exist. If several rows match, only the first one is changed.
        rsF.Open(strsql, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' On a normal save the invoice totals are overwritten with this entry's three totals, the
        ' company one with its extra year.
        rsF.Fields("impazL").Value = NuovoMat
        rsF.Fields("impagL").Value = TotaleAg
        rsF.Fields("impag1L").Value = TotaleAg1

        ' The status and year are mirrored so the invoice row shows the same state as the entry
        ' just saved.
        rsF.Fields("computata").Value = computata
        rsF.Fields("competenza").Value = cbComp1.Text

        rsF.UpdateBatch()
        rsF.Close()
        ' Skips the extra path and goes straight to the success message.
        GoTo FINE

' Reached only from the prompt above, so the row already exists and rs already points at it. The
' Az, Ag and Ag1 month columns are left as stored; only the Az2 months and the shared fields
' change.
COMP_EXTRA:

        If TextBox1.Text <> "" Then
            Riga01Az = TextBox1.Text
        Else
            Riga01Az = 0
        End If
        If TextBox2.Text <> "" Then
            Riga02Az = TextBox2.Text
        Else
            Riga02Az = 0
        End If
        If TextBox3.Text <> "" Then
            Riga03Az = TextBox3.Text
        Else
            Riga03Az = 0
        End If
        If TextBox4.Text <> "" Then
            Riga04Az = TextBox4.Text
        Else
            Riga04Az = 0
        End If
        If TextBox5.Text <> "" Then
            Riga05Az = TextBox5.Text
        Else
            Riga05Az = 0
        End If
        If TextBox6.Text <> "" Then
            Riga06Az = TextBox6.Text
        Else
            Riga06Az = 0
        End If
        If TextBox7.Text <> "" Then
            Riga07Az = TextBox7.Text
        Else
            Riga07Az = 0
        End If
        If TextBox8.Text <> "" Then
            Riga08Az = TextBox8.Text
        Else
            Riga08Az = 0
        End If
        If TextBox9.Text <> "" Then
            Riga09Az = TextBox9.Text
        Else
            Riga09Az = 0
        End If
        If TextBox10.Text <> "" Then
            Riga10Az = TextBox10.Text
        Else
            Riga10Az = 0
        End If
        If TextBox11.Text <> "" Then
            Riga11Az = TextBox11.Text
        Else
            Riga11Az = 0
        End If
        If TextBox12.Text <> "" Then
            Riga12Az = TextBox12.Text
        Else
            Riga12Az = 0
        End If
        ' The same twelve company boxes are now saved into the Az2 columns. Empty boxes again
        ' store 0.
        If TextBox1.Text <> "" Then
            rs.Fields("01Az2").Value = TextBox1.Text
        Else
            rs.Fields("01Az2").Value = 0
        End If
        If TextBox2.Text <> "" Then
            rs.Fields("02Az2").Value = TextBox2.Text
        Else
            rs.Fields("02Az2").Value = 0
        End If
        If TextBox3.Text <> "" Then
            rs.Fields("03Az2").Value = TextBox3.Text
        Else
            rs.Fields("03Az2").Value = 0
        End If
        If TextBox4.Text <> "" Then
            rs.Fields("04Az2").Value = TextBox4.Text
        Else
            rs.Fields("04Az2").Value = 0
        End If
        If TextBox5.Text <> "" Then
            rs.Fields("05Az2").Value = TextBox5.Text
        Else
            rs.Fields("05Az2").Value = 0
        End If
        If TextBox6.Text <> "" Then
            rs.Fields("06Az2").Value = TextBox6.Text
        Else
            rs.Fields("06Az2").Value = 0
        End If
        If TextBox7.Text <> "" Then
            rs.Fields("07Az2").Value = TextBox7.Text
        Else
            rs.Fields("07Az2").Value = 0
        End If
        If TextBox8.Text <> "" Then
            rs.Fields("08Az2").Value = TextBox8.Text
        Else
            rs.Fields("08Az2").Value = 0
        End If
        If TextBox9.Text <> "" Then
            rs.Fields("09Az2").Value = TextBox9.Text
        Else
            rs.Fields("09Az2").Value = 0
        End If
        If TextBox10.Text <> "" Then
            rs.Fields("10Az2").Value = TextBox10.Text
        Else
            rs.Fields("10Az2").Value = 0
        End If
        If TextBox11.Text <> "" Then
            rs.Fields("11Az2").Value = TextBox11.Text
        Else
            rs.Fields("11Az2").Value = 0
        End If
        If TextBox12.Text <> "" Then
            rs.Fields("12Az2").Value = TextBox12.Text
        Else
            rs.Fields("12Az2").Value = 0
        End If

        ' TotaleAz is recomputed from the same boxes, because this path is entered by a jump that
        ' skips the normal-save sum.
        TotaleAz = Riga01Az + Riga02Az + Riga03Az + Riga04Az + Riga05Az + Riga06Az + Riga07Az + Riga08Az + Riga09Az + Riga10Az + Riga11Az + Riga12Az

        ' The Az2 rate and base take the same grid cells 7 and 8 as the first-year ones.
        rs.Fields("provvaz2").Value = GridOrdini.CurrentRow.Cells(7).Value
        rs.Fields("impaz2").Value = GridOrdini.CurrentRow.Cells(8).Value


        ' The extra total is added to the first-year months stored on the row. Example: 300 for
        ' the first year plus 150 extra gives 450. Saving the same extra year again gives 450.
        rs.Fields("maturatoAz").Value = SommaMesi(rs, "Az") + TotaleAz
        ' competenza keeps the first year, and competenza2 records the extra one. Because
        ' competenza stays set, every later save of this row asks the extra question again.
        rs.Fields("competenza2").Value = cbComp1.Text

        ' Az is the combined total just stored. It gives the residual against txtImportoAz in the
        ' same way as the normal path.
        Dim Az As Double = rs.Fields("maturatoAz").Value
        Dim Importo As Double = txtImportoAz.Text
        txtMaturato.Text = Az
        txtResiduo.Text = Format(Az, "N2") - Format(Importo, "N2")

        ' The status rule is the same as on the normal save, applied here to the combined company
        ' residual.
        If txtResiduo.Text = "0,00" Or txtResiduo.Text = "0" Then
            computata = "T"
        Else
            computata = "P"
        End If
        rs.Fields("computata").Value = computata

        ' The shared fields are rewritten from the grid exactly as on the normal path.
        rs.Fields("provvaz").Value = GridOrdini.CurrentRow.Cells(7).Value
        rs.Fields("impaz").Value = GridOrdini.CurrentRow.Cells(8).Value
        rs.Fields("codman").Value = GridOrdini.CurrentRow.Cells(16).Value
        rs.Fields("codcli").Value = GridOrdini.CurrentRow.Cells(17).Value
        rs.Fields("codage").Value = GridOrdini.CurrentRow.Cells(19).Value
        rs.Fields("idpagam").Value = GridOrdini.CurrentRow.Cells(20).Value
        rs.Fields("tipo").Value = GridOrdini.CurrentRow.Cells(1).Value
        rs.Fields("numfat").Value = GridOrdini.CurrentRow.Cells(3).Value
        rs.Fields("datafat").Value = GridOrdini.CurrentRow.Cells(2).Value
        rs.Fields("totimpdoc").Value = GridOrdini.CurrentRow.Cells(6).Value

        ' The extra-path entry row is committed first, as on the normal path.
        rs.UpdateBatch()
        rs.Close()

        ' The invoice lookup is the same as on the normal path, using the same form boxes.
        Dim NumDoc2 As String = txtNumDoc.Text
        Dim DataDoc2 As String = txtDataDoc.Text
        Dim CodMan2 As String = txtIDMan1.Text
        Dim rsF2 As New ADODB.Recordset

        strsql = "select * FROM fattprovpag WHERE numfat ='" & NumDoc2.Replace("\", "\\").Replace("'", "''") & "' AND datafat = '" & DateMySql(DataDoc2) & "' AND codman = '" & CodMan2.Replace("\", "\\").Replace("'", "''") & "'"
        rsF2.Open(strsql, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' impazL takes the row's combined total, as maturatoAz; a Null impazL takes the extra
        ' total. Example: 300 for the first year and 150 extra give 450; Null gives 150.
        If Not IsDBNull(rsF2.Fields("impazL").Value) Then
            rsF2.Fields("impazL").Value = Az
        Else
            rsF2.Fields("impazL").Value = TotaleAz
        End If

        ' This path updates only impazL, computata and competenza2. impagL and impag1L keep
        ' whatever the last normal save wrote.
        rsF2.Fields("computata").Value = computata
        rsF2.Fields("competenza2").Value = cbComp1.Text

        rsF2.UpdateBatch()
        rsF2.Close()

' Both paths end here. The message appears only when nothing threw, since an exception leaves
' through the Finally without reaching this line.
FINE:
        MsgBox("Salvataggio avvenuto con successo.", MsgBoxStyle.Information)
        Finally
            ' A State of 0 means closed. Each path already closes rs, rsF and rsF2 after
            ' UpdateBatch, so here rs is still open only if an error occurred before its Close.
            If rs.State <> 0 Then rs.Close()
            If Cn.State <> 0 Then Cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the twelve month columns named "01" to "12" followed by the suffix, for example "01Az2"
    ''' to "12Az2". Values are read from rs's current record. Example: Az2 months of 100 and 50 with
    ''' the rest Null return 150. On a brand-new row every month is Null, so the result is 0.
    ''' </summary>
    Private Function SommaMesi(rs As ADODB.Recordset, suffisso As String) As Double
        Dim somma As Double = 0
        For mese As Integer = 1 To 12
            Dim valore As Object = rs.Fields(Format(mese, "00") & suffisso).Value
            ' Null columns are skipped rather than converted, so a row never saved on the extra
            ' path adds nothing.
            If Not IsDBNull(valore) Then somma += CDbl(valore)
        Next
        Return somma
    End Function

End Class
