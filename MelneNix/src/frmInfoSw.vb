''' <summary>
''' Shows an information window about the software: on load it puts a fixed description of its
''' features into a label and a release-notes list into a text box, and its button closes the
''' window. The release notes are built as one string per release and joined newest first. Every
''' block after the first starts with two line breaks, so the entries are separated by a blank line.
''' The form keeps no state beyond the text of these two controls.
''' </summary>
Public Class frmInfoSw
    ''' <summary>
    ''' Runs before the form is first shown, so both controls are already filled when the user sees
    ''' them.
    ''' </summary>
    Private Sub frmInfoSw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim testo As String = ""

        ' Each piece ends with vbCrLf to force a line break inside the label. The piece holding
        ' only spaces gives an empty-looking line between the paragraph and the feature list.
        testo = "Il Software gestionale che dal 2000 è sempre in continua evoluzione per coadiuvare il lavoro degli agenti di commercio, " & vbCrLf _
            & "la sua semplicità e completezza consentono di avere subito una chiara ed approfondita visione della tua agenzia " & vbCrLf _
            & "dovunque ti trovi. Nato dalla collaborazione con un nutrito numero di agenti di tutti i settori merceologici è in grado  " & vbCrLf _
            & "di integrarsi nel cloud per rivoluzionare i luoghi di lavoro." & vbCrLf _
            & "        " & vbCrLf _
            & "Piattaforma cloud based – accessibile sempre e ovunque " & vbCrLf _
            & "Accesso da qualsiasi dispositivo – PC, Smartphone, Tablet " & vbCrLf _
            & "Accesso per utente – ogni operatore dispone di proprie credenziali " & vbCrLf _
            & "Disaster recovery – possiamo recuperare i dati cancellati per errore " & vbCrLf _
            & "Accesso da ovunque tu sia – grazie alla piattaforma cloud " & vbCrLf _
            & "Backup garantiti – ogni giorno effettuaimo backup dei server cloud"

        Me.Label2.Text = testo

        ' There is one variable per release entry. The names do not follow release order: testo9
        ' and testo99 hold the newest entries, then testo0 through testo6 go back in time. Only
        ' the concatenation that fills TextBox1 decides the display order.
        Dim testo6 As String = ""
        Dim testo5 As String = ""
        Dim testo4 As String = ""
        Dim testo3 As String = ""
        Dim testo2 As String = ""
        Dim testo1 As String = ""
        Dim testo0 As String = ""
        Dim testo99 As String = ""
        Dim testo9 As String = ""

        ' This block is shown first and has no leading line breaks, so the text box starts
        ' directly with a version heading. Each block is a heading, a blank line, and then bullet
        ' lines prefixed with " - ".
        testo9 = "1.0.2024.84 (26-02-2024)" & vbCrLf _
                          & vbCrLf _
            & " - Modello excel per Incasso come Rimessa." & vbCrLf _
            & " - Aggiunta modifica % provvigione agente in velinatura saldo provvigione."

        ' No block ends with a line break. The two leading vbCrLf therefore end the previous
        ' block's last bullet line and then add one blank line.
        testo99 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.67 (29-09-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiunta colonna data ultimo pagamento in stampa Excel velinatura saldo provvigioni." & vbCrLf _
            & " - Aggiunto ordinamento crescente di elenco documenti aperti in Nuovo Incasso."

        testo0 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.62 (21-09-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiunto file csv dell'ordine nell'invio da programma." & vbCrLf _
            & " - Aggiunto pulsante FAST in preventivi."

        testo1 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.59 (01-08-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiornamento automatico ultimo pagamento in velinatura saldo provvigione durante l'inerimento dell'incasso." & vbCrLf _
            & " - Aumentata a 100 caratteri la lunghezza della casella note singolo articolo in ordine."

        testo2 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.58 (26-07-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiunta colonna ultimo pagamento in velinatura saldo provvigione con ricerca documenti per intervallo data incassi. In Incasso se si vuole segnare la data di incasso del singolo documento incassato occorre cliccare su modifica, fare doppio click sulla riga del titolo e confermare tale data premendo il tasto AggiornaV."

        testo3 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.57 (19-07-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiunta Statistica. In stampe statistiche si può selezionare ELENCO CLIENTI CON DATA ULTIMO ORDINE e avere anche il numero di giorni dall'ultimo ordine caricato."

        testo4 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.56 (17-07-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiunta voce Aiuto in Menù. Controllo del contenuto delle versioni e possibilità di scaricare i 3 software più usat per l'assistenza remota. Se invece si possiede gà uno dei 3, i link per accedere ad essi direttamente da GalroVex Cloud."

        testo5 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.55 (14-07-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Ricerca per Rif. Cliente in elenco ordini, aggiunta casella di testo nella schermata iniziale degli ordini."

        testo6 = vbCrLf _
                & vbCrLf _
                & "1.0.2023.54 (30-06-2023)" & vbCrLf _
                          & vbCrLf _
            & " - Aggiunta di allegati in schede clienti e scheda mandante."

        ' To add a release, place its string in front of testo9 with no leading breaks. Then give
        ' testo9 two leading vbCrLf, or the two entries would run together.
        Me.TextBox1.Text = testo9 & testo99 & testo0 & testo1 & testo2 & testo3 & testo4 & testo5 & testo6

    End Sub

    ''' <summary>
    ''' Only closes the window; nothing is saved because the form only displays fixed text.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
