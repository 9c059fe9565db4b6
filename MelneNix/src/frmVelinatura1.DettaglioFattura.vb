Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports ADODB
Imports Microsoft.Office.Interop.Excel
Imports System.Net.Mail
Imports EASendMail
Imports FastReport.MySQL
Imports FastReport
Imports FastReport.Utils
Imports FastReport.Preview
Imports FastReport.Barcode
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing


Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the fattprovpag1 row matching the invoice number, date and agent code into the form,
    ''' then shows the accrued and residual totals for the company (first plus second year) and for
    ''' both agents. If no row matches, only txtIDRiga is cleared.
    ''' </summary>
    Private Sub TrovaInFattProv1(ByVal numdoc As String, ByVal datadoc As String, ByVal idman As Integer)
        ' k is the recordset and c the connection for this single lookup. Both are created fresh
        ' on each call and are closed in the Finally block at the end of the method.
        Dim k As ADODB.Recordset
        Dim c As ADODB.Connection
        Dim strSql As String
        Dim i As Integer
        ' Tot1 to Tot12 hold the company's first-year months, Tot13 to Tot24 the first agent's
        ' months and Tot25 to Tot36 the second agent's months. Tot25 to Tot36 are later reused for
        ' the company's second-year months, once the second agent's sum has been taken.
        Dim Tot1 As Double
        Dim Tot2 As Double
        Dim Tot3 As Double
        Dim Tot4 As Double
        Dim Tot5 As Double
        Dim Tot6 As Double
        Dim Tot7 As Double
        Dim Tot8 As Double
        Dim Tot9 As Double
        Dim Tot10 As Double
        Dim Tot11 As Double
        Dim Tot12 As Double
        Dim Tot13 As Double
        Dim Tot14 As Double
        Dim Tot15 As Double
        Dim Tot16 As Double
        Dim Tot17 As Double
        Dim Tot18 As Double
        Dim Tot19 As Double
        Dim Tot20 As Double
        Dim Tot21 As Double
        Dim Tot22 As Double
        Dim Tot23 As Double
        Dim Tot24 As Double
        Dim Tot25 As Double
        Dim Tot26 As Double
        Dim Tot27 As Double
        Dim Tot28 As Double
        Dim Tot29 As Double
        Dim Tot30 As Double
        Dim Tot31 As Double
        Dim Tot32 As Double
        Dim Tot33 As Double
        Dim Tot34 As Double
        Dim Tot35 As Double
        Dim Tot36 As Double
        ' Totale is the company's first-year sum and Totale2 is that sum plus the second-year
        ' months. When a row is found, only the Totale2 figures are left in txtMaturato and
        ' txtResiduo at the end.
        Dim Totale As Double
        Dim Totale2 As Double
        Dim TotaleAz As Double
        Dim TotaleAg As Double
        Dim TotaleAg1 As Double
        ' ImpAz, ImpAg and ImpAg1 are the paid amounts read from txtImportoAz, txtImportoAg and
        ' txtImportoAg1. Each residual shown is one accrued total minus the matching paid amount.
        Dim ImpAz As Double
        Dim ImpAg As Double
        Dim ImpAg1 As Double

        ' Svuotacampi runs before the query is built, so whatever it resets is reset even when the
        ' lookup then finds no row.
        Svuotacampi()
        ' Focus moves to the first company month box before the lookup, so it lands there whether
        ' or not a row is found.
        TextBox1.Focus()

        c = New ADODB.Connection
        k = New ADODB.Recordset

        ' apro la connessione
        strSql = ""
        ' strConn is the same connection string that ElencoDocumenti uses for its searches.
        c.ConnectionString = strConn
        c.Open()
        ' Three positional ? placeholders keep the document number, date and code out of the SQL
        ' text. The third key is compared with the codman column and is bound as an integer.
        strSql = "select * from fattprovpag1 where numfat = ? AND datafat = ? AND codman = ? "
        ' The date is bound as the text DateMySql returns, so a row matches only if datafat
        ' compares equal to that exact string form.
        Dim strData As String = DateMySql(datadoc)
        ' The command holds both the SQL and its bound values. The recordset is opened from cmd
        ' rather than from a SQL string, and that is what makes the parameters apply.
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = c
        cmd.CommandText = strSql
        ' The ? placeholders bind by position, not by name, so the three parameters must be
        ' appended in the same order as numfat, datafat, codman in the SQL. The size is kept at
        ' least 1 because a Nothing or empty value would otherwise give a size of 0.
        cmd.Parameters.Append(cmd.CreateParameter("numfat", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(numdoc)), If(numdoc, "")))
        ' The If operator turns a Nothing result from DateMySql into an empty string, so the
        ' parameter value is never Nothing.
        cmd.Parameters.Append(cmd.CreateParameter("datafat", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(strData)), If(strData, "")))
        ' adInteger is a fixed-size type, so the size argument is left out. idman is passed as the
        ' Integer the caller gave.
        cmd.Parameters.Append(cmd.CreateParameter("codman", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , idman))
        ' Only the current record is read below, so if several fattprovpag1 rows share the same
        ' number, date and codman, just the first one returned is shown. The query sets no ORDER
        ' BY, so which row comes first is left to the database.
        k.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Everything after the recordset is open sits inside this Try. The early Exit Sub and any
        ' conversion error below therefore still pass through Finally, which closes both objects.
        Try
        ' With no matching row, every amount field stays as it was before the query and no totals
        ' are computed.
        If k.EOF Then
            ' An empty txtIDRiga is the only sign of a failed lookup, because no message is shown.
            txtIDRiga.Text = ""
            Exit Sub
        End If

        ' The matched row's idriga is stored in txtIDRiga as text, through implicit conversion of
        ' the field value.
        txtIDRiga.Text = k.Fields("idriga").Value

        Tot1 = 0
        Tot2 = 0
        Tot3 = 0
        Tot4 = 0
        Tot5 = 0
        Tot6 = 0
        Tot7 = 0
        Tot8 = 0
        Tot9 = 0
        Tot10 = 0
        Tot11 = 0
        Tot12 = 0
        Tot13 = 0
        Tot14 = 0
        Tot15 = 0
        Tot16 = 0
        Tot17 = 0
        Tot18 = 0
        Tot19 = 0
        Tot20 = 0
        Tot21 = 0
        Tot22 = 0
        Tot23 = 0
        Tot24 = 0
        Tot25 = 0
        Tot26 = 0
        Tot27 = 0
        Tot28 = 0
        Tot29 = 0
        Tot30 = 0
        Tot31 = 0
        Tot32 = 0
        Tot33 = 0
        Tot34 = 0
        Totale = 0
        Totale2 = 0
        TotaleAg = 0
        TotaleAz = 0
        TotaleAg1 = 0

        ' The paid amounts are converted from text with the current culture. Empty or non-numeric
        ' text in txtImportoAz, txtImportoAg or txtImportoAg1 throws here, before any month is
        ' shown.
        ImpAz = txtImportoAz.Text
        ' The zero is replaced at once by the parsed text, so an empty txtImportoAg still throws
        ' here instead of leaving 0.
        ImpAg = 0
        ImpAg = txtImportoAg.Text
        ImpAg1 = 0
        ImpAg1 = txtImportoAg1.Text

        ' Columns 01Az to 12Az go to TextBox1 to TextBox12 in month order, and a null month is
        ' shown as an empty box rather than 0.00.
        If Not IsDBNull(k.Fields("01Az").Value) Then
            ' "N2" rounds to two decimals and adds group separators. For example, 1234.567 becomes
            ' "1,234.57" in an English culture or "1.234,57" in an Italian one.
            TextBox1.Text = Format(k.Fields("01Az").Value, "N2")
        Else
            ' The summing step below treats an empty box, not 0.00, as a missing month.
            TextBox1.Text = ""
        End If
        If Not IsDBNull(k.Fields("02Az").Value) Then
            TextBox2.Text = Format(k.Fields("02Az").Value, "N2")
        Else
            TextBox2.Text = ""
        End If
        If Not IsDBNull(k.Fields("03Az").Value) Then
            TextBox3.Text = Format(k.Fields("03Az").Value, "N2")
        Else
            TextBox3.Text = ""
        End If
        If Not IsDBNull(k.Fields("04Az").Value) Then
            TextBox4.Text = Format(k.Fields("04Az").Value, "N2")
        Else
            TextBox4.Text = ""
        End If
        If Not IsDBNull(k.Fields("05Az").Value) Then
            TextBox5.Text = Format(k.Fields("05Az").Value, "N2")
        Else
            TextBox5.Text = ""
        End If
        If Not IsDBNull(k.Fields("06Az").Value) Then
            TextBox6.Text = Format(k.Fields("06Az").Value, "N2")
        Else
            TextBox6.Text = ""
        End If
        If Not IsDBNull(k.Fields("07Az").Value) Then
            TextBox7.Text = Format(k.Fields("07Az").Value, "N2")
        Else
            TextBox7.Text = ""
        End If
        If Not IsDBNull(k.Fields("08Az").Value) Then
            TextBox8.Text = Format(k.Fields("08Az").Value, "N2")
        Else
            TextBox8.Text = ""
        End If
        If Not IsDBNull(k.Fields("09Az").Value) Then
            TextBox9.Text = Format(k.Fields("09Az").Value, "N2")
        Else
            TextBox9.Text = ""
        End If
        If Not IsDBNull(k.Fields("10Az").Value) Then
            TextBox10.Text = Format(k.Fields("10Az").Value, "N2")
        Else
            TextBox10.Text = ""
        End If
        If Not IsDBNull(k.Fields("11Az").Value) Then
            TextBox11.Text = Format(k.Fields("11Az").Value, "N2")
        Else
            TextBox11.Text = ""
        End If
        If Not IsDBNull(k.Fields("12Az").Value) Then
            TextBox12.Text = Format(k.Fields("12Az").Value, "N2")
        Else
            TextBox12.Text = ""
        End If

        ' Totals are read back from the formatted text, not from the field values. Sums therefore
        ' use the two-decimal rounded amounts, and the parse succeeds only because the same
        ' culture formats and parses them. A null month gives empty text and counts as 0.
        If TextBox1.Text <> "" Then
            ' With the text "1.234,57" under an Italian culture, this assignment yields 1234.57.
            ' Text written under one culture and read under another could parse to a different
            ' number or throw.
            Tot1 = TextBox1.Text
        Else
            Tot1 = 0
        End If
        If TextBox2.Text <> "" Then
            Tot2 = TextBox2.Text
        Else
            Tot2 = 0
        End If
        If TextBox3.Text <> "" Then
            Tot3 = TextBox3.Text
        Else
            Tot3 = 0
        End If
        If TextBox4.Text <> "" Then
            Tot4 = TextBox4.Text
        Else
            Tot4 = 0
        End If
        If TextBox5.Text <> "" Then
            Tot5 = TextBox5.Text
        Else
            Tot5 = 0
        End If
        If TextBox6.Text <> "" Then
            Tot6 = TextBox6.Text
        Else
            Tot6 = 0
        End If
        If TextBox7.Text <> "" Then
            Tot7 = TextBox7.Text
        Else
            Tot7 = 0
        End If
        If TextBox8.Text <> "" Then
            Tot8 = TextBox8.Text
        Else
            Tot8 = 0
        End If
        If TextBox9.Text <> "" Then
            Tot9 = TextBox9.Text
        Else
            Tot9 = 0
        End If
        If TextBox10.Text <> "" Then
            Tot10 = TextBox10.Text
        Else
            Tot10 = 0
        End If
        If TextBox11.Text <> "" Then
            Tot11 = TextBox11.Text
        Else
            Tot11 = 0
        End If
        If TextBox12.Text <> "" Then
            Tot12 = TextBox12.Text
        Else
            Tot12 = 0
        End If

        ' The company first-year total is kept in Totale because it is added into Totale2 below.
        ' txtMaturato and txtResiduo written here are overwritten later with the two-year figures.
        Totale = Tot1 + Tot2 + Tot3 + Tot4 + Tot5 + Tot6 + Tot7 + Tot8 + Tot9 + Tot10 + Tot11 + Tot12
        txtMaturato.Text = Format(Totale, "N2")
        ' The residual is the accrued total minus the amount paid. For example, twelve months of
        ' 100.00 give 1,200.00, and with 450.00 paid the residual is 750.00. A payment larger than
        ' the total gives a negative residual.
        txtResiduo.Text = Format(Totale - ImpAz, "N2")

        '************************************** 3
        If Not IsDBNull(k.Fields("01Ag").Value) Then
            ' The first agent's months 01Ag to 12Ag fill TextBox13 to TextBox24 in the same way,
            ' with each null month left empty.
            TextBox13.Text = Format(k.Fields("01Ag").Value, "N2")
        Else
            TextBox13.Text = ""
        End If
        If Not IsDBNull(k.Fields("02Ag").Value) Then
            TextBox14.Text = Format(k.Fields("02Ag").Value, "N2")
        Else
            TextBox14.Text = ""
        End If
        If Not IsDBNull(k.Fields("03Ag").Value) Then
            TextBox15.Text = Format(k.Fields("03Ag").Value, "N2")
        Else
            TextBox15.Text = ""
        End If
        If Not IsDBNull(k.Fields("04Ag").Value) Then
            TextBox16.Text = Format(k.Fields("04Ag").Value, "N2")
        Else
            TextBox16.Text = ""
        End If
        If Not IsDBNull(k.Fields("05Ag").Value) Then
            TextBox17.Text = Format(k.Fields("05Ag").Value, "N2")
        Else
            TextBox17.Text = ""
        End If
        If Not IsDBNull(k.Fields("06Ag").Value) Then
            TextBox18.Text = Format(k.Fields("06Ag").Value, "N2")
        Else
            TextBox18.Text = ""
        End If
        If Not IsDBNull(k.Fields("07Ag").Value) Then
            TextBox19.Text = Format(k.Fields("07Ag").Value, "N2")
        Else
            TextBox19.Text = ""
        End If
        If Not IsDBNull(k.Fields("08Ag").Value) Then
            TextBox20.Text = Format(k.Fields("08Ag").Value, "N2")
        Else
            TextBox20.Text = ""
        End If
        If Not IsDBNull(k.Fields("09Ag").Value) Then
            TextBox21.Text = Format(k.Fields("09Ag").Value, "N2")
        Else
            TextBox21.Text = ""
        End If
        If Not IsDBNull(k.Fields("10Ag").Value) Then
            TextBox22.Text = Format(k.Fields("10Ag").Value, "N2")
        Else
            TextBox22.Text = ""
        End If
        If Not IsDBNull(k.Fields("11Ag").Value) Then
            TextBox23.Text = Format(k.Fields("11Ag").Value, "N2")
        Else
            TextBox23.Text = ""
        End If
        If Not IsDBNull(k.Fields("12Ag").Value) Then
            TextBox24.Text = Format(k.Fields("12Ag").Value, "N2")
        Else
            TextBox24.Text = ""
        End If

        ' This is the same parse as for the company months: an empty box counts as 0, and
        ' otherwise the formatted text is converted back to Double.
        If TextBox13.Text <> "" Then
            Tot13 = TextBox13.Text
        Else
            Tot13 = 0
        End If
        If TextBox14.Text <> "" Then
            Tot14 = TextBox14.Text
        Else
            Tot14 = 0
        End If
        If TextBox15.Text <> "" Then
            Tot15 = TextBox15.Text
        Else
            Tot15 = 0
        End If
        If TextBox16.Text <> "" Then
            Tot16 = TextBox16.Text
        Else
            Tot16 = 0
        End If
        If TextBox17.Text <> "" Then
            Tot17 = TextBox17.Text
        Else
            Tot17 = 0
        End If
        If TextBox18.Text <> "" Then
            Tot18 = TextBox18.Text
        Else
            Tot18 = 0
        End If
        If TextBox19.Text <> "" Then
            Tot19 = TextBox19.Text
        Else
            Tot19 = 0
        End If
        If TextBox20.Text <> "" Then
            Tot20 = TextBox20.Text
        Else
            Tot20 = 0
        End If
        If TextBox21.Text <> "" Then
            Tot21 = TextBox21.Text
        Else
            Tot21 = 0
        End If
        If TextBox22.Text <> "" Then
            Tot22 = TextBox22.Text
        Else
            Tot22 = 0
        End If
        If TextBox23.Text <> "" Then
            Tot23 = TextBox23.Text
        Else
            Tot23 = 0
        End If
        If TextBox24.Text <> "" Then
            Tot24 = TextBox24.Text
        Else
            Tot24 = 0
        End If

        ' The first agent's total uses only TextBox13 to TextBox24 and is settled against ImpAg,
        ' independently of the company figures.
        TotaleAg = Tot13 + Tot14 + Tot15 + Tot16 + Tot17 + Tot18 + Tot19 + Tot20 + Tot21 + Tot22 + Tot23 + Tot24
        ' For example, twelve months of 50.00 give 600.00 accrued, and with 200.00 in
        ' txtImportoAg, txtResiduoAg shows 400.00.
        txtMaturatoAg.Text = Format(TotaleAg, "N2")
        txtResiduoAg.Text = Format(TotaleAg - ImpAg, "N2")

        '*********************************** 4
        If Not IsDBNull(k.Fields("01Ag1").Value) Then
            ' The second agent's months 01Ag1 to 12Ag1 fill TextBox25 to TextBox36, with each null
            ' month left empty.
            TextBox25.Text = Format(k.Fields("01Ag1").Value, "N2")
        Else
            TextBox25.Text = ""
        End If
        If Not IsDBNull(k.Fields("02Ag1").Value) Then
            TextBox26.Text = Format(k.Fields("02Ag1").Value, "N2")
        Else
            TextBox26.Text = ""
        End If
        If Not IsDBNull(k.Fields("03Ag1").Value) Then
            TextBox27.Text = Format(k.Fields("03Ag1").Value, "N2")
        Else
            TextBox27.Text = ""
        End If
        If Not IsDBNull(k.Fields("04Ag1").Value) Then
            TextBox28.Text = Format(k.Fields("04Ag1").Value, "N2")
        Else
            TextBox28.Text = ""
        End If
        If Not IsDBNull(k.Fields("05Ag1").Value) Then
            TextBox29.Text = Format(k.Fields("05Ag1").Value, "N2")
        Else
            TextBox29.Text = ""
        End If
        If Not IsDBNull(k.Fields("06Ag1").Value) Then
            TextBox30.Text = Format(k.Fields("06Ag1").Value, "N2")
        Else
            TextBox30.Text = ""
        End If
        If Not IsDBNull(k.Fields("07Ag1").Value) Then
            TextBox31.Text = Format(k.Fields("07Ag1").Value, "N2")
        Else
            TextBox31.Text = ""
        End If
        If Not IsDBNull(k.Fields("08Ag1").Value) Then
            TextBox32.Text = Format(k.Fields("08Ag1").Value, "N2")
        Else
            TextBox32.Text = ""
        End If
        If Not IsDBNull(k.Fields("09Ag1").Value) Then
            TextBox33.Text = Format(k.Fields("09Ag1").Value, "N2")
        Else
            TextBox33.Text = ""
        End If
        If Not IsDBNull(k.Fields("10Ag1").Value) Then
            TextBox34.Text = Format(k.Fields("10Ag1").Value, "N2")
        Else
            TextBox34.Text = ""
        End If
        If Not IsDBNull(k.Fields("11Ag1").Value) Then
            TextBox35.Text = Format(k.Fields("11Ag1").Value, "N2")
        Else
            TextBox35.Text = ""
        End If
        If Not IsDBNull(k.Fields("12Ag1").Value) Then
            TextBox36.Text = Format(k.Fields("12Ag1").Value, "N2")
        Else
            TextBox36.Text = ""
        End If

        ' Tot25 to Tot36 take the second agent's months here, and they keep them only until
        ' TotaleAg1 is summed.
        If TextBox25.Text <> "" Then
            Tot25 = TextBox25.Text
        Else
            Tot25 = 0
        End If
        If TextBox26.Text <> "" Then
            Tot26 = TextBox26.Text
        Else
            Tot26 = 0
        End If
        If TextBox27.Text <> "" Then
            Tot27 = TextBox27.Text
        Else
            Tot27 = 0
        End If
        If TextBox28.Text <> "" Then
            Tot28 = TextBox28.Text
        Else
            Tot28 = 0
        End If
        If TextBox29.Text <> "" Then
            Tot29 = TextBox29.Text
        Else
            Tot29 = 0
        End If
        If TextBox30.Text <> "" Then
            Tot30 = TextBox30.Text
        Else
            Tot30 = 0
        End If
        If TextBox31.Text <> "" Then
            Tot31 = TextBox31.Text
        Else
            Tot31 = 0
        End If
        If TextBox32.Text <> "" Then
            Tot32 = TextBox32.Text
        Else
            Tot32 = 0
        End If
        If TextBox33.Text <> "" Then
            Tot33 = TextBox33.Text
        Else
            Tot33 = 0
        End If
        If TextBox34.Text <> "" Then
            Tot34 = TextBox34.Text
        Else
            Tot34 = 0
        End If
        If TextBox35.Text <> "" Then
            Tot35 = TextBox35.Text
        Else
            Tot35 = 0
        End If
        If TextBox36.Text <> "" Then
            Tot36 = TextBox36.Text
        Else
            Tot36 = 0
        End If

        ' TotaleAg1 must be computed before Tot25 to Tot36 are reused for the second company year
        ' below. Moving this block after that reuse would add second-year amounts to the agent's
        ' total.
        TotaleAg1 = Tot25 + Tot26 + Tot27 + Tot28 + Tot29 + Tot30 + Tot31 + Tot32 + Tot33 + Tot34 + Tot35 + Tot36
        ' For example, 10.00 in January and 20.00 in June, with the other months null, give 30.00
        ' accrued. With 0 in txtImportoAg1 the residual is also 30.00.
        txtMaturatoAg1.Text = Format(TotaleAg1, "N2")
        txtResiduoAg1.Text = Format(TotaleAg1 - ImpAg1, "N2")
        '************************************** ESERCIZIO 2 
        If Not IsDBNull(k.Fields("competenza").Value) Then
            ' cbComp1 is set only from a non-null competenza. When the value is null, the combo
            ' keeps whatever text it already had.
            cbComp1.Text = k.Fields("competenza").Value
        End If

        '************************************* esercizio3
        If Not IsDBNull(k.Fields("competenza2").Value) Then
            ' A non-null competenza2 labels TabPage4 with that value, sets it visible and colours
            ' it yellow before the second-year months are loaded.
            TabPage4.Visible = True
            ' The tab's Name changes to the competenza2 value on each such load, so a lookup of
            ' this tab by name has no fixed key to rely on.
            TabPage4.Name = k.Fields("competenza2").Value
            TabPage4.Text = k.Fields("competenza2").Value
            TabPage4.BackColor = Color.Yellow
            ' Columns 01Az2 to 12Az2 fill TextBox37 to TextBox48 exactly as in the Else branch
            ' below. The two branches differ only in how TabPage4 is set up.
            If Not IsDBNull(k.Fields("01Az2").Value) Then
                TextBox37.Text = Format(k.Fields("01Az2").Value, "N2")
            Else
                TextBox37.Text = ""
            End If
            If Not IsDBNull(k.Fields("02Az2").Value) Then
                TextBox38.Text = Format(k.Fields("02Az2").Value, "N2")
            Else
                TextBox38.Text = ""
            End If
            If Not IsDBNull(k.Fields("03Az2").Value) Then
                TextBox39.Text = Format(k.Fields("03Az2").Value, "N2")
            Else
                TextBox39.Text = ""
            End If
            If Not IsDBNull(k.Fields("04Az2").Value) Then
                TextBox40.Text = Format(k.Fields("04Az2").Value, "N2")
            Else
                TextBox40.Text = ""
            End If
            If Not IsDBNull(k.Fields("05Az2").Value) Then
                TextBox41.Text = Format(k.Fields("05Az2").Value, "N2")
            Else
                TextBox41.Text = ""
            End If
            If Not IsDBNull(k.Fields("06Az2").Value) Then
                TextBox42.Text = Format(k.Fields("06Az2").Value, "N2")
            Else
                TextBox42.Text = ""
            End If
            If Not IsDBNull(k.Fields("07Az2").Value) Then
                TextBox43.Text = Format(k.Fields("07Az2").Value, "N2")
            Else
                TextBox43.Text = ""
            End If
            If Not IsDBNull(k.Fields("08Az2").Value) Then
                TextBox44.Text = Format(k.Fields("08Az2").Value, "N2")
            Else
                TextBox44.Text = ""
            End If
            If Not IsDBNull(k.Fields("09Az2").Value) Then
                TextBox45.Text = Format(k.Fields("09Az2").Value, "N2")
            Else
                TextBox45.Text = ""
            End If
            If Not IsDBNull(k.Fields("10Az2").Value) Then
                TextBox46.Text = Format(k.Fields("10Az2").Value, "N2")
            Else
                TextBox46.Text = ""
            End If
            If Not IsDBNull(k.Fields("11Az2").Value) Then
                TextBox47.Text = Format(k.Fields("11Az2").Value, "N2")
            Else
                TextBox47.Text = ""
            End If
            If Not IsDBNull(k.Fields("12Az2").Value) Then
                TextBox48.Text = Format(k.Fields("12Az2").Value, "N2")
            Else
                TextBox48.Text = ""
            End If
        Else
            ' With competenza2 null, the tab text is blanked, but any non-null second-year amounts
            ' still enter Totale2.
            TabPage4.Visible = False
            ' Only the tab's text is blanked here. Its Name keeps whatever value an earlier load
            ' gave it.
            TabPage4.Text = ""
            TabPage4.BackColor = Color.Yellow
            ' This fills the boxes the same way as above, so whenever a row is found, TextBox37 to
            ' TextBox48 mirror its second-year months whatever competenza2 holds.
            If Not IsDBNull(k.Fields("01Az2").Value) Then
                TextBox37.Text = Format(k.Fields("01Az2").Value, "N2")
            Else
                TextBox37.Text = ""
            End If
            If Not IsDBNull(k.Fields("02Az2").Value) Then
                TextBox38.Text = Format(k.Fields("02Az2").Value, "N2")
            Else
                TextBox38.Text = ""
            End If
            If Not IsDBNull(k.Fields("03Az2").Value) Then
                TextBox39.Text = Format(k.Fields("03Az2").Value, "N2")
            Else
                TextBox39.Text = ""
            End If
            If Not IsDBNull(k.Fields("04Az2").Value) Then
                TextBox40.Text = Format(k.Fields("04Az2").Value, "N2")
            Else
                TextBox40.Text = ""
            End If
            If Not IsDBNull(k.Fields("05Az2").Value) Then
                TextBox41.Text = Format(k.Fields("05Az2").Value, "N2")
            Else
                TextBox41.Text = ""
            End If
            If Not IsDBNull(k.Fields("06Az2").Value) Then
                TextBox42.Text = Format(k.Fields("06Az2").Value, "N2")
            Else
                TextBox42.Text = ""
            End If
            If Not IsDBNull(k.Fields("07Az2").Value) Then
                TextBox43.Text = Format(k.Fields("07Az2").Value, "N2")
            Else
                TextBox43.Text = ""
            End If
            If Not IsDBNull(k.Fields("08Az2").Value) Then
                TextBox44.Text = Format(k.Fields("08Az2").Value, "N2")
            Else
                TextBox44.Text = ""
            End If
            If Not IsDBNull(k.Fields("09Az2").Value) Then
                TextBox45.Text = Format(k.Fields("09Az2").Value, "N2")
            Else
                TextBox45.Text = ""
            End If
            If Not IsDBNull(k.Fields("10Az2").Value) Then
                TextBox46.Text = Format(k.Fields("10Az2").Value, "N2")
            Else
                TextBox46.Text = ""
            End If
            If Not IsDBNull(k.Fields("11Az2").Value) Then
                TextBox47.Text = Format(k.Fields("11Az2").Value, "N2")
            Else
                TextBox47.Text = ""
            End If
            If Not IsDBNull(k.Fields("12Az2").Value) Then
                TextBox48.Text = Format(k.Fields("12Az2").Value, "N2")
            Else
                TextBox48.Text = ""
            End If
        End If

        ' Tot25 to Tot36 now hold the second company year, replacing the agent values already
        ' totalled in TotaleAg1.
        If TextBox37.Text <> "" Then
            ' These reads must come after both competenza2 branches so that the second-year boxes
            ' are filled before they are parsed. For example, with competenza2 null and 300 in
            ' 03Az2, TextBox39 shows 300.00 and Tot27 becomes 300.
            Tot25 = TextBox37.Text
        Else
            Tot25 = 0
        End If
        If TextBox38.Text <> "" Then
            Tot26 = TextBox38.Text
        Else
            Tot26 = 0
        End If
        If TextBox39.Text <> "" Then
            Tot27 = TextBox39.Text
        Else
            Tot27 = 0
        End If
        If TextBox40.Text <> "" Then
            Tot28 = TextBox40.Text
        Else
            Tot28 = 0
        End If
        If TextBox41.Text <> "" Then
            Tot29 = TextBox41.Text
        Else
            Tot29 = 0
        End If
        If TextBox42.Text <> "" Then
            Tot30 = TextBox42.Text
        Else
            Tot30 = 0
        End If
        If TextBox43.Text <> "" Then
            Tot31 = TextBox43.Text
        Else
            Tot31 = 0
        End If
        If TextBox44.Text <> "" Then
            Tot32 = TextBox44.Text
        Else
            Tot32 = 0
        End If
        If TextBox45.Text <> "" Then
            Tot33 = TextBox45.Text
        Else
            Tot33 = 0
        End If
        If TextBox46.Text <> "" Then
            Tot34 = TextBox46.Text
        Else
            Tot34 = 0
        End If
        If TextBox47.Text <> "" Then
            Tot35 = TextBox47.Text
        Else
            Tot35 = 0
        End If
        If TextBox48.Text <> "" Then
            Tot36 = TextBox48.Text
        Else
            Tot36 = 0
        End If

        ' The two-year company total adds the first-year Totale to the second-year months. For
        ' example, 1,200.00 plus 300.00 gives 1,500.00, and with 450.00 paid the residual is
        ' 1,050.00.
        Totale2 = Totale + Tot25 + Tot26 + Tot27 + Tot28 + Tot29 + Tot30 + Tot31 + Tot32 + Tot33 + Tot34 + Tot35 + Tot36
        ' These assignments replace the first-year values set earlier, so the company fields
        ' always end up showing the combined two-year figures.
        txtMaturato.Text = Format(Totale2, "N2")
        txtResiduo.Text = Format(Totale2 - ImpAz, "N2")

        Finally
        ' The recordset is closed before the connection it was opened on.
        k.Close()
        ' Finally also runs after the Exit Sub taken for a missing row, so the connection is
        ' closed on that path as well.
        c.Close()
        End Try
    End Sub
End Class
