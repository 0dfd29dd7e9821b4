''' <summary>
''' Compares the draw chosen in NUDsorteios with the draw before it. Each draw is held as a 25-slot
''' column where slot n - 1 holds n if n was drawn and 0 if not. The drawn numbers are split by
''' position into three groups of five, the undrawn ones into two, and for each group the count of
''' numbers shared with the previous draw's matching group is marked.
''' </summary>
Public Class ExemploRepG

    '''''''''''''''''''''''''''''''''
    ''''''''''' ExemploRepG '''''''''''''
    '''''''''''''''''''''''''''''''''
    ''''''''''' Subroutine '''''''''''''
    '''''''''''''''''''''''''''''''''
    ''''''''''' indici '''''''''''''
    '''''''''''''''''''''''''''''''''
    'X                              Indice vettore Repetidos
    'Y                              Indice vettore Repetidos
    'Z                              Indice vettore NO Repetidos
    'T                              Indice vettore NO Repetidos
    '''''''''''''''''''''''''''''''''
    ''''''''''' variabili '''''''''''
    '''''''''''''''''''''''''''''''''
    'ColonnaSorteio()               Vettore colonna sorteio
    'ColonnaPrima()                 Vettore colonna concurso prima


    '''''''''''''''''''''''''''''''''
    ''''''''' DichiarazioniVariabili
    '''''''''''''''''''''''''''''''''
    ' Vettore delle colonne (25 elementi)
    Private ColonnaSorteio(24) As Byte
    ''' <summary>
    ''' Slot n - 1 holds n or 0. The length 25 also sets how many number labels DisegnaRisultato
    ''' draws on each board.
    ''' </summary>
    Private ColonnaPrima(24) As Byte

    '''''''''''''''''''''''''''''''''
    ''''''''' Load
    '''''''''''''''''''''''''''''''''
    Private Sub ExemploRepG_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '***************************************************
        ' Titolo della Form
        '***************************************************
        Me.Text = "TelriLix - (Exemplo repetições em grupos de 5 dezenas)"

        '***************************************************
        ' Assegnazione del concorso dell'ultimo sorteio
        '***************************************************
        AssegnaUltimoSorteio()

        '***************************************************
        ' Disegno ed assegnazione repetizioni in grupi
        '***************************************************
        DisegnaRepeticoesGrupos()

        '***************************************************
        ' Disegno della struttura dell'ultimo sorteio
        ' e del precedente
        '***************************************************
        DisegnaRisultato()

        '***************************************************
        ' Assegnazione dell'ultimo sorteio
        '***************************************************
        AssegnaSorteio()

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' ButtonFechar
    '''''''''''''''''''''''''''''''''
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click

        Close()

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' RepeticoesG
    '''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''
    ''''''''' Dichiarazione variabili
    '''''''''''''''''''''''''''''''''
    '
    Public Sub DisegnaRepeticoesGrupos()

        '***************************************************************
        ' Disegno dei Label per le repetizioni nei 3 Gruppi di 5 dezene
        '***************************************************************


        '***************************************************
        ' Parametri per il posizionamento dele label delle dezene
        '***************************************************
        Dim LocLabelX As Integer = 1        ' Location Labe X
        ' LocLabelY starts at 0. Each row puts its number labels at Y, its mark labels at Y + 25
        ' and its title at Y + 30 in the left panel, then moves down 50, so the drawn rows start
        ' at 0, 50 and 100.
        Dim LocLabelY As Integer            ' Location Labe X
        Dim SizLabelX As Integer = 35       ' Larghezza
        Dim SizLabelY As Integer = 25       ' Lunghezza
        Dim DistanzaSuLabelX As Integer = 2 ' distanza tra le Label

        '***************************************************
        ' Per ciascono gruppo dei 3 vettori delle repetizioni
        '***************************************************
        For X As Byte = 0 To RepeticoesGruposA.Repetidos.Length - 1

            '***************************************************
            ' Per ciscomo di una colonna di 5 label per ciascun gruppo
            '***************************************************
            For Y As Byte = 0 To RepeticoesGruposA.Repetidos(X).Grupo.Length - 1

                '***************************************************
                ' Label con i numeri del vettore delle repetizioni
                '***************************************************
                Dim LDI As New Windows.Forms.Label                        'Labe
                ' The column caption is the count the mark beneath it stands for, 0 up to
                ' Grupo.Length - 1.
                LDI.Text = Y                                              'Testo Label
                LDI.TextAlign = ContentAlignment.MiddleCenter             'Testo al centro della Label
                LDI.Size = New Size(SizLabelX, SizLabelY)                 'Dimensione della Label
                ' Column Y starts at X = 1 + Y * 37, so column 5 starts at 186.
                LDI.Location = New Point(LocLabelX, LocLabelY)            'Posizione della Label
                Me.PanelRepeticoesGrupos.Controls.Add(LDI)                'Inserimento della Label nel Panel


                '***************************************************
                ' Label per indicare il Si/No del vettore delle repetizioni
                '***************************************************
                Dim LD As New Windows.Forms.Label                         'Label x 
                ' Name and AccessibleName both encode row then column as digits.
                ' AssegnaValoriRepeticoesG and the reset routines find these labels by that name.
                LD.AccessibleName = Format(X, "") & Format(Y, "")         'Accessible name della Label (due campi numerici per la posizione dela Label
                LD.Name = "LRGR" & Format(X, "") & Format(Y, "")          'Nome
                LD.ImageAlign = ContentAlignment.MiddleCenter             'Testo al centro della Label
                LD.TextAlign = ContentAlignment.MiddleCenter              'Testo al centro della Label
                LD.BorderStyle = BorderStyle.FixedSingle                  'Bordo della Label
                LD.Location = New Point(LocLabelX, LocLabelY + 25)        'Posizione della Label
                LD.Size = New Size(SizLabelX, SizLabelY)                  'Dimensione della Label
                LD.BackColor = Color.Bisque                               'Colore di riempimento della Label
                LD.ForeColor = Color.Red                                  'Colore del Testo della Label
                Me.PanelRepeticoesGrupos.Controls.Add(LD)                 'Inserimento della Label nel Panel


                '***************************************************
                ' Aumento della posiozine orizontale delle Label
                '***************************************************
                LocLabelX = LocLabelX + SizLabelX + DistanzaSuLabelX

            Next Y

            '***************************************************
            ' Ricopziionamento orizzontale delle Label nei vettori delle repetizioni
            '***************************************************
            LocLabelX = 1
            '***************************************************
            ' Disegno della disdacalia dei vettori delle repetizioni
            '***************************************************
            Dim LT As New Windows.Forms.Label                             'Label
            LT.Text = TitoloRepetidos(X)                                  'Titolo del vettore delle repetizioni
            LT.TextAlign = ContentAlignment.MiddleCenter                  'Testo al centro della Label
            LT.AutoSize = True                                            'Automatizza la dimensione della Label
            LT.Location = New Point(LocLabelX, LocLabelY + 30)            'Posizione orizzionatale della Label
            Me.PanelRepeticoesGruposSx.Controls.Add(LT)                   'Inserimento della Label nel Panel


            '***************************************************
            ' Aumento della posizione verticale delle Label
            '***************************************************
            LocLabelY = LocLabelY + 50

        Next

        ' A 10 px gap separates the blocks, so the undrawn rows start at 160 and 210.
        LocLabelY = LocLabelY + 10

        '***************************************************
        ' Per ciascono gruppo dei 2 vettori delle NON repetizioni
        '***************************************************
        For X As Byte = 0 To RepeticoesGruposA.NonRepetidos.Length - 1

            '***************************************************
            ' Per ciscomo di una colonna di 5 label per ciascun gruppo
            '***************************************************
            For Y As Byte = 0 To RepeticoesGruposA.NonRepetidos(X).Grupo.Length - 1

                '***************************************************
                ' Label con i numeri del vettore delle non repetizioni
                '***************************************************
                Dim LDI As New Windows.Forms.Label                        'Labe
                LDI.Text = Y                                              'Testo Label
                LDI.TextAlign = ContentAlignment.MiddleCenter             'Testo al centro della Label
                LDI.Size = New Size(SizLabelX, SizLabelY)                 'Dimensione della Label
                LDI.Location = New Point(LocLabelX, LocLabelY)            'Posizione della Label
                Me.PanelRepeticoesGrupos.Controls.Add(LDI)                'Inserimento della Label nel Panel


                '***************************************************
                ' Label per indicare il Si/No del vettore delle non repetizioni
                '***************************************************
                Dim LD As New Windows.Forms.Label                         'Label x 
                LD.AccessibleName = Format(X, "") & Format(Y, "")         'Accessible name della Label (due campi numerici per la posizione dela Label
                ' The "LRGnR" prefix keeps these names apart from the "LRGR" labels in the same
                ' panel, since both sets have the same digits.
                LD.Name = "LRGnR" & Format(X, "") & Format(Y, "")          'Nome
                LD.ImageAlign = ContentAlignment.MiddleCenter             'Testo al centro della Label
                LD.TextAlign = ContentAlignment.MiddleCenter              'Testo al centro della Label
                LD.BorderStyle = BorderStyle.FixedSingle                  'Bordo della Label
                LD.Location = New Point(LocLabelX, LocLabelY + 25)        'Posizione della Label
                LD.Size = New Size(SizLabelX, SizLabelY)                  'Dimensione della Label
                LD.BackColor = Color.Bisque                               'Colore di riempimento della Label
                LD.ForeColor = Color.Red                                  'Colore del Testo della Label
                Me.PanelRepeticoesGrupos.Controls.Add(LD)                 'Inserimento della Label nel Panel


                '***************************************************
                ' Aumento della posiozine orizontale delle Label
                '***************************************************
                LocLabelX = LocLabelX + SizLabelX + DistanzaSuLabelX

            Next Y

            '***************************************************
            ' Ricopziionamento orizzontale delle Label nei vettori delle repetizioni
            '***************************************************
            LocLabelX = 1
            '***************************************************
            ' Disegno della disdacalia dei vettori delle repetizioni
            '***************************************************
            Dim LT As New Windows.Forms.Label                             'Label
            LT.Text = TitoloNonRepetidos(X)                  'Titolo del vettore delle repetizioni
            LT.TextAlign = ContentAlignment.MiddleCenter                  'Testo al centro della Label
            LT.AutoSize = True                                            'Automatizza la dimensione della Label
            LT.Location = New Point(LocLabelX, LocLabelY + 30)            'Posizione orizzionatale della Label
            Me.PanelRepeticoesGruposSx.Controls.Add(LT)                   'Inserimento della Label nel Panel


            '***************************************************
            ' Aumento della posizione verticale delle Label
            '***************************************************
            LocLabelY = LocLabelY + 50

        Next


    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' RepeticoesG
    '''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''
    ''''''''' Dichiarazione variabili
    '''''''''''''''''''''''''''''''''
    '

    Public Sub AssegnaValoriRepeticoesG()

        '*******************************************
        ' Controllo esistenza vettore Sorteios
        '*****************************************
        If IsNothing(Sorteios) = False Then

            '***************************************************
            ' Variabili
            '***************************************************
            'X indice del vettore delle Repetizioni
            'Y indice del vettore delle Repetizioni
            'Z indice del vettore delle NON Repetizioni
            'T indice del vettore delle NON Repetizioni
            'C indice degli elementi dei vettori Repetizioni ed NonRepetizioni

            '***************************************************
            ' Ripristino delle Label delle Repetizioni e NON Repetizioni
            '***************************************************
            AssegnaRepeticoesGruposRepetidos()
            ' Both resets run before any mark is set. They clear every mark and remove the
            ' MouseEnter/MouseLeave handlers on every label, so each refresh leaves one marked
            ' label per row and never stacks a second handler pair on a label.
            AssegnaRepeticoesGruposNonRepetidos()

            '*******************************************************
            ' Scansione per GRUPPI delle colonne sorteio e del concorso precedente
            '*******************************************************
            Dim DezeneRepG() As String = Nothing

            '*****************************************************************
            ' Vettore con la struttura del Gruppo di 5 dezene del sorteio
            '*****************************************************************
            Dim GSorteio As TipoRepeticoesG = RitornaColG(Sorteios(NUDsorteios.Value - 1).Colonna)
            '
            Dim GNSorteio As TipoNonRepetidosG = RitornaColNonG(Sorteios(NUDsorteios.Value - 1).Colonna)
            '

            '*****************************************************************
            ' Vettore della struttura del Gruppo di 5 dezene del sorteio precedente
            '*****************************************************************
            Dim GPrecedente As TipoRepeticoesG = RitornaColG(Sorteios(NUDsorteios.Value - 2).Colonna)
            '

            '*****************************************************************
            ' Vettore che tiene conto della uguaglianze nei tre gruppi di 5 elementi
            ' Confronto tra la struttura del primo gruppo di 5 dezene sorteioso
            ' con quello del concorso precedente
            '*****************************************************************
            Dim C As Byte = 0        'Indice del New() con il numero delle dezene 

            '*****************************************************************
            ' Confronto tra la struttura del primo gruppo di 5 dezene sorteioso
            ' con quello del concorso precedente
            '*****************************************************************
            Dim Cord As Byte = 0    'Indice del vettore RepeticoesGrupos   
            ' 

            '*****************************************************************
            ' Confronto primo gruppo di 5 dezene delle Repetizioni
            '*****************************************************************
            For X As Byte = 0 To GSorteio.G1.Length - 1
                ' Groups are compared by position only: group k of the previous draw against group
                ' k of this draw. A number drawn both times but in different groups is not
                ' counted. For example, previous G1 = 1,2,3,4,5 and current G1 = 1,2,4,5,7 give C
                ' = 4 and the list (1, 2, 4, 5), in the previous draw's order.
                If Array.IndexOf(GSorteio.G1, GPrecedente.G1(X)) <> -1 Then
                    ReDim Preserve DezeneRepG(C)
                    DezeneRepG(C) = Format(GPrecedente.G1(X))   'Inserimento del elmento nel vettore Dezene
                    C = C + 1
                End If


            Next X


            '*************************************************************
            ' Terminato il primo Gruppo di 5 dezene delle Repetizioni
            '*************************************************************
            Cord = 0


            ' Rifernimento al Label della Repetizioni al primo gruppo
            '*************************************************************
            Dim LRGR As New Windows.Forms.Label
            ' C is 0 to 5, so the label "LRGR0" & C must exist. Each Grupo of
            ' RepeticoesGruposA.Repetidos needs at least six entries, or this lookup finds no
            ' control.
            LRGR = Me.PanelRepeticoesGrupos.Controls("LRGR0" + Format(C, ""))
            '
            LRGR.Text = "x"   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
            LRGR.Cursor = Cursors.Hand    'Cambia il puntarore del mouse per evidenziare che il Label diventa uan link
            ' Only the first character of AccessibleName is read back by the MouseEnter handlers,
            ' as the group index. The count after it just keeps the same layout as the name set in
            ' DisegnaRepeticoesGrupos.
            LRGR.AccessibleName = "0" + Format(C, "")    'Memorizza i dati acceddibili
            LRGR.AccessibleDescription = ScriveToolTipTextRepeticoesG(0, C, DezeneRepG) 'Memorizza la descrizione delle repetizioni nel gruppo
            '
            ' Entrata con il mouse sopra un siegno di repetizione nel primo gruppo 
            AddHandler LRGR.MouseEnter, AddressOf MouseSopraLabelRepeticoesG_MouseEnter
            ' Rimozione della descrizione quando il mouse esce
            AddHandler LRGR.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesG_MouseLeave


            '*****************************************************************
            ' Confronto secondo gruppo di 5 dezene delle Repetizione
            '*****************************************************************

            '
            ' Acessibilita' dei dati che indica l'indico 1 del gruppo di repetizioni ed il num. di repetizioni nel gruppo 
            ' Gruppo secondo di 5 dezene
            C = 0           'Azzeramento del numero di repetizioni di dezene
            ' Reset before each group, so a group with no shared numbers passes Nothing and its
            ' description has no parenthesised list.
            DezeneRepG = Nothing
            For X As Byte = 0 To GSorteio.G2.Length - 1
                If Array.IndexOf(GSorteio.G2, GPrecedente.G2(X)) <> -1 Then
                    ReDim Preserve DezeneRepG(C)
                    DezeneRepG(C) = Format(GPrecedente.G2(X))   'Inserimento del elmento nel vettore Dezene
                    C = C + 1
                End If
            Next X

            '*****************************************************************
            ' Terminata la scansione del secndo gruppo di 5 dezne sorteiose
            '*****************************************************************
            Cord = 1
            '
            ' Rifernimento al Label della Repetizioni al secondo gruppo
            Dim LRGR1 As New Windows.Forms.Label
            ' The second drawn group's label, found by the same name rule, "LRGR1" & C.
            LRGR1 = Me.PanelRepeticoesGrupos.Controls("LRGR1" + Format(C, ""))
            '
            LRGR1.Text = "x"   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
            LRGR1.Cursor = Cursors.Hand    'Cambia il puntarore del mouse per evidenziare che il Label diventa uan link
            LRGR1.AccessibleName = "1" + Format(C, "")    'Memorizza i dati acceddibili
            LRGR1.AccessibleDescription = ScriveToolTipTextRepeticoesG(1, C, DezeneRepG) 'Memorizza la descrizione delle repetizioni nel gruppo
            '
            ' Entrata con il mouse sopra un siegno di repetizione nel secondo gruppo 
            AddHandler LRGR1.MouseEnter, AddressOf MouseSopraLabelRepeticoesG_MouseEnter
            ' Rimozione della descrizione quando il mouse esce
            AddHandler LRGR1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesG_MouseLeave

            '*****************************************************************
            ' Confronto terzo gruppo di 5 dezene delle Repetizione
            '*****************************************************************

            '
            ' Acessibilita' dei dati che indica l'indico 2 del gruppo di repetizioni ed il num. di repetizioni nel gruppo
            ' Gruppo terzo di 5 dezene
            C = 0 'Azzeramento del numero di repetizioni di dezene
            DezeneRepG = Nothing
            For X As Byte = 0 To GSorteio.G3.Length - 1
                If Array.IndexOf(GSorteio.G3, GPrecedente.G3(X)) <> -1 Then
                    ReDim Preserve DezeneRepG(C)
                    DezeneRepG(C) = Format(GPrecedente.G3(X))   'Inserimento del elmento nel vettore Dezene
                    C = C + 1
                End If
            Next X
            '
            ' Scrittura delle Repetizioni per il terzo gruppo
            Dim LRGR2 As New Windows.Forms.Label
            ' The third drawn group's label. It must exist for every C from 0 to 5.
            LRGR2 = Me.PanelRepeticoesGrupos.Controls("LRGR2" + Format(C, ""))

            LRGR2.Text = "x"   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
            LRGR2.Cursor = Cursors.Hand    'Cambia il puntarore del mouse per evidenziare che il Label diventa uan link
            LRGR2.AccessibleName = "2" + Format(C, "")    'Memorizza i dati acceddibili
            LRGR2.AccessibleDescription = ScriveToolTipTextRepeticoesG(2, C, DezeneRepG) 'Memorizza la descrizione delle repetizioni nel gruppo
            '
            ' Entrata con il mouse sopra un siegno di repetizione 
            AddHandler LRGR2.MouseEnter, AddressOf MouseSopraLabelRepeticoesG_MouseEnter
            ' Rimozione della descrizione quando il mouse esce
            AddHandler LRGR2.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesG_MouseLeave

            '*****************************************************************
            ' Vettore della struttura dei NON Repettizione del sorteio precedente
            '*****************************************************************
            Dim GNPrecedenteNonRep As TipoNonRepetidosG = RitornaColNonG(Sorteios(NUDsorteios.Value - 2).Colonna)

            '*****************************************************************
            ' Variabile per tenere il conto delle Repetizione 
            '*****************************************************************
            C = 0

            ' Only two undrawn groups exist, so only two lookups with the "LRGnR" prefix follow.
            DezeneRepG = Nothing

            '*****************************************************************
            ' Gruppo primo di 5 dezene delle NON Repetizione
            '*****************************************************************
            For X As Byte = 0 To GNSorteio.G1.Length - 1
                ' The undrawn groups come from RitornaColNonG, so group 0 is the five lowest
                ' numbers missing from a draw and group 1 the other five. The same position rule
                ' applies as for the drawn groups.
                If Array.IndexOf(GNSorteio.G1, GNPrecedenteNonRep.G1(X)) <> -1 Then
                    ReDim Preserve DezeneRepG(C)
                    DezeneRepG(C) = Format(GNPrecedenteNonRep.G1(X))   'Inserimento del elmento nel vettore Dezene
                    C = C + 1
                End If
            Next X

            '*************************************************************
            ' Terminato il primo Gruppo di 5 dezene delle NON Repetizioni
            '*************************************************************
            Cord = 0

            ' Rifernimento al Label della Repetizioni al primo gruppo
            '*************************************************************
            Dim LRGNR As New Windows.Forms.Label
            LRGNR = Me.PanelRepeticoesGrupos.Controls("LRGnR0" + Format(C, ""))
            '
            LRGNR.Text = "x"   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
            LRGNR.Cursor = Cursors.Hand    'Cambia il puntarore del mouse per evidenziare che il Label diventa uan link
            LRGNR.AccessibleName = "0" + Format(C, "")    'Memorizza i dati acceddibili
            LRGNR.AccessibleDescription = ScriveToolTipTextRepeticoesNonG(0, C, DezeneRepG) 'Memorizza la descrizione delle repetizioni nel gruppo
            '
            ' Entrata con il mouse sopra un siegno di repetizione nel primo gruppo 
            AddHandler LRGNR.MouseEnter, AddressOf MouseSopraLabelNonRepeticoesG_MouseEnter
            ' Rimozione della descrizione quando il mouse esce
            AddHandler LRGNR.MouseLeave, AddressOf MouseEsceDaLabelNonRepeticoesG_MouseLeave


            '*****************************************************************
            ' Confronto secondo gruppo di 5 dezene NON delle Repetizione
            '*****************************************************************

            '
            ' Acessibilita' dei dati che indica l'indico 1 del gruppo di repetizioni ed il num. di repetizioni nel gruppo
            ' Gruppo secondo di 5 dezene
            C = 0           'Azzeramento del numero di repetizioni di dezene
            DezeneRepG = Nothing
            For X As Byte = 0 To GNSorteio.G2.Length - 1
                If Array.IndexOf(GNSorteio.G2, GNPrecedenteNonRep.G2(X)) <> -1 Then
                    ReDim Preserve DezeneRepG(C)
                    DezeneRepG(C) = Format(GNPrecedenteNonRep.G2(X))   'Inserimento del elmento nel vettore Dezene
                    C = C + 1
                End If
            Next X

            '*****************************************************************
            ' Terminata la scansione del secndo gruppo di 5 dezne sorteiose
            '*****************************************************************
            Cord = 1
            '
            ' Rifernimento al Label della Repetizioni al secondo gruppo
            Dim LRGNR1 As New Windows.Forms.Label
            ' The second undrawn group's label, "LRGnR1" & C.
            LRGNR1 = Me.PanelRepeticoesGrupos.Controls("LRGnR1" + Format(C, ""))

            '
            LRGNR1.Text = "x"   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
            LRGNR1.Cursor = Cursors.Hand    'Cambia il puntarore del mouse per evidenziare che il Label diventa uan link
            LRGNR1.AccessibleName = "1" + Format(C, "")    'Memorizza i dati acceddibili
            LRGNR1.AccessibleDescription = ScriveToolTipTextRepeticoesNonG(1, C, DezeneRepG) 'Memorizza la descrizione delle repetizioni nel gruppo
            '
            ' Entrata con il mouse sopra un siegno di repetizione nel secondo gruppo 
            AddHandler LRGNR1.MouseEnter, AddressOf MouseSopraLabelNonRepeticoesG_MouseEnter
            ' Rimozione della descrizione quando il mouse esce
            AddHandler LRGNR1.MouseLeave, AddressOf MouseEsceDaLabelNonRepeticoesG_MouseLeave

        End If

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' TestoGruppo
    '''''''''''''''''''''''''''''''''
    ' Ritorna il testo di completamento del titolo per il tooltiptext della descrizione delle repetizioni nei gruppi
    '
    Public Function Testogruppo(ByVal C As Byte) As String

        ' Any value other than 0 or 1 gives "terceiro".
        Select Case C
            Case 0
                Return "primeiro"
            Case 1
                Return "segundo"
            Case Else
                Return "terceiro"
        End Select

    End Function
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaUltimoSorteio
    '''''''''''''''''''''''''''''''''
    ' Assegna il numero concorso dell'ultimo sorteio
    '
    Public Sub AssegnaUltimoSorteio()

        '******************************************************************************
        ' Impostazione del Limite Superiore dell'NumericUpdateDown
        '******************************************************************************
        Me.NUDsorteios.Maximum = Sorteios(Sorteios.Length - 1).Numero
        '******************************************************************************
        ' Impostazione del Limite Inferiore dell'NumericUpdateDown
        '******************************************************************************
        Me.NUDsorteios.Minimum = 2
        '
        '******************************************************************************
        ' Assegna all'NumericUpdateDown con il numcor dell'ultimo sorteio
        '******************************************************************************
        Me.NUDsorteios.Value = Sorteios(Sorteios.Length - 1).Numero
        '
        '******************************************************************************
        ' Assegna la data del concorso del sorteio al Label nell'NumericUpdateDown
        '******************************************************************************
        Me.LabelData2.Text = Sorteios(Sorteios.Length - 1).Data
        '
        '******************************************************************************
        ' Validazione del Panel che contine le infomaziono sui Sorteios 
        '******************************************************************************
        Me.PanelSorteios.Enabled = True

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' NUDsorteios 
    '''''''''''''''''''''''''''''''''
    ' Cambiamento del numero concorso dll'ultimo sorteio
    '
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        '*******************************************************
        ' Verifica dell'esistenza dell'array del sorteio
        ' Verifica dell'esistenza della Data relativo al Panel del concorso
        '*******************************************************
        If IsNothing(Sorteios) = False And Me.PanelConcursoPrima.HasChildren Then

            '*******************************************************
            ' Assegna al Label contiene la data dell'ultimo sateio la data a partire dal nume. del concorso
            '*******************************************************
            Me.LabelData2.Text = Sorteios(sender.value - 1).Data

            '*******************************************************
            ' Assegna il contenuto delle colonne ultimo sorteio e concorso precedente
            '*******************************************************
            Call AssegnaSorteio()

        End If
    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaSorteio
    '''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''
    ' Assegna alle colonne sorteio e prima il contenuto
    '''''''''''''''''''''''''''''''''
    Public Sub AssegnaSorteio()
        '
        ' Variabili
        '
        ' X indice del vettore delle Repetizioni
        ' Y indice del vettore delle Repetizioni
        ' Z indice del vettore delle NON Repetizioni
        ' T indice del vettore delle NON Repetizioni
        ' C indice degli elementi dei vettori Repetizioni ed NonRepetizioni
        Dim T As Byte
        ' Entry point for each refresh. Load calls it last, after DisegnaRepeticoesGrupos and
        ' DisegnaRisultato, because AssegnaRisultato and AssegnaValoriRepeticoesG look up labels
        ' and panels by name that only those two create. The ValueChanged handler calls it only
        ' once PanelConcursoPrima has children, so the events raised while AssegnaUltimoSorteio
        ' sets Minimum and Value during Load do nothing.
        Dim X As Byte
        Dim Y As Byte


        '*******************************************************
        ' Azzeramento delle colonne del sorteio e di quello precedente
        '*******************************************************
        For T = 0 To Me.ColonnaSorteio.Length - 1
            ' Both columns are cleared first so that numbers from the draw shown before don't stay
            ' set. Assigning Nothing to a Byte stores 0, which the rest of the class reads as "not
            ' drawn".
            Me.ColonnaSorteio(T) = Nothing
            Me.ColonnaPrima(T) = Nothing
        Next T

        '*******************************************************
        ' Assegazione della colonne
        '*******************************************************
        Y = 0
        Do
            ' Sorteios(i) must hold draw number i + 1, so the chosen draw sits at Value - 1 and
            ' the one before it at Value - 2. Minimum is 2 so that index is never below 0. Each
            ' Colonna value must be 1 to 25 and is stored in slot value - 1, so a drawn 7 sets
            ' ColonnaSorteio(6) = 7.
            X = Sorteios(NUDsorteios.Value - 1).Colonna(Y)
            Me.ColonnaSorteio(X - 1) = X
            X = Sorteios(NUDsorteios.Value - 2).Colonna(Y)
            Me.ColonnaPrima(X - 1) = X

            ' The loop body runs for Y = 0 to 14, so exactly the first 15 numbers of each draw are
            ' read.
            Y = Y + 1
        Loop Until Y > 14

        '*******************************************************
        ' Assegazione del risultato al sorteio ed al precedente
        '*******************************************************
        AssegnaRisultato()  '


        '*******************************************************
        ' Visualizza del Risultato per le Repetizioni ed NON Repetizioni in Gruppi
        '*******************************************************

        Call AssegnaValoriRepeticoesG()


    End Sub


    '''''''''''''''''''''''''''''''''
    ''''''''' RepeticoesGruposRepetidos
    '''''''''''''''''''''''''''''''''
    ' Dopo l'assegnazione del risultato Rendie trasparente il Lable di repetizioni in gruppo
    '
    Public Sub AssegnaRepeticoesGruposRepetidos()

        '
        ' Indici
        Dim Gruppo_, RepeticoesGrupos_ As Byte

        '*************************************************************
        ' Visualizzazione del Label che evidenza che il numero e' present 
        ' nel in uno dei tre gruppi di Repetizioni 
        '*************************************************************
        For Gruppo_ = 0 To RepeticoesGruposA.Repetidos.Length - 1
            '
            For RepeticoesGrupos_ = 0 To RepeticoesGruposA.Repetidos(Gruppo_).Grupo.Length - 1

                Dim L As New Windows.Forms.Label()
                ' The name must match one built by DisegnaRepeticoesGrupos for this row and
                ' column.
                L = Me.PanelRepeticoesGrupos.Controls("LRGR" & Format(Gruppo_, "") & Format(RepeticoesGrupos_, ""))

                L.Text = ""   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
                ' Every label returns to the plain state here. RemoveHandler on a label with no
                ' handler attached leaves it unchanged.
                L.Cursor = Cursors.Default   'Ripristina il puntarore del mouse per evidenziare che il Label NON e' piu' un link
                L.AccessibleDescription = ""   'Rimuove la descrizione delle repetizioni nel gruppo

                '
                ' Rimozione della entrata con il mouse sopra un siegno di repetizione 
                RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelRepeticoesG_MouseEnter
                ' Rimozione della descrizione quando il mouse esce
                RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesG_MouseLeave

            Next

        Next

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' MouseEsceDaLabelRepeticoesG_MouseLeave
    '''''''''''''''''''''''''''''''''
    ' Nasconde il Panel che evidenzia il numero 
    '
    Public Sub MouseEsceDaLabelRepeticoesG_MouseLeave(sender As Object, e As EventArgs)

        '*************************************************************
        ' Ripristino della desctizione iniziale sotto le repetizioni in gruppo
        '*************************************************************
        Me.LabelDescrizioneRepeticoesGrupos.Text = "Posicionar o ponteiro do mouse sobre uma caixa com X para a descrição."

        '*************************************************************
        ' Nasconde il Panel dell'evidenziatore del 
        ' Concorso prima
        '*************************************************************
        Dim P As New Windows.Forms.Panel
        ' "PPrima" only exists after DisegnaRisultato has run. Hiding it here and then calling
        ' AssegnaRisultato also brings back the labels the sizing routine hid.
        P = Me.PanelConcursoPrima.Controls("PPrima")
        P.Visible = False
        '
        '*************************************************************
        ' Concorso sorteio
        '*************************************************************
        Dim PS As New Windows.Forms.Panel
        PS = Me.PanelConcursoSorteio.Controls("PSorteio")
        PS.Visible = False

        '*************************************************************
        ' Ricostruzione del risultato del Concorso Prima e Sorteio
        '*************************************************************
        Call AssegnaRisultato()

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' MouseSopraLabelRepeticoesG_MouseEnter
    '''''''''''''''''''''''''''''''''
    ' Visualizza il Pnael che evidenzia il numero 
    '
    Public Sub MouseSopraLabelRepeticoesG_MouseEnter(sender As Object, e As EventArgs)

        '******************************************
        ' Visulizza la descrizione delle repetizioni in gruppo
        '******************************************
        Me.LabelDescrizioneRepeticoesGrupos.Text = sender.AccessibleDescription

        '*************************************************************
        ' Copionamento e visualizzazione del Panel dell'evidenziatore del/ dei numeri che sono gruppo delle repetizioni
        ' Concorso prima
        '*************************************************************
        Dim P As New Windows.Forms.Panel
        P = Me.PanelConcursoPrima.Controls("PPrima")
        ' Val of the first AccessibleName character gives the group index 0 to 2, so group indexes
        ' must stay single digits. ColonnaPrima must already be filled by AssegnaSorteio for the
        ' span to be right.
        Call AssegnaDimensionePanelGruppoRedPrima(ColonnaPrima, Val(sender.AccessibleName(0)), P)
        '
        '*************************************************************
        ' Concorso sorteio
        '*************************************************************
        Dim PS As New Windows.Forms.Panel
        PS = Me.PanelConcursoSorteio.Controls("PSorteio")
        Call AssegnaDimensionePanelGruppoRedSorteio(ColonnaSorteio, Val(sender.AccessibleName(0)), PS)

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' ScriveToolTipTextRepeticoesG
    '''''''''''''''''''''''''''''''''
    ' Ritorna il testo del tooltiptext per la descrizione delle repetizioni nei grupi
    '
    Public Function ScriveToolTipTextRepeticoesG(ByVal L As Byte, ByVal C As Byte, ByVal DR() As String) As String

        '*************************************************
        ' Dichiarazione Variabili
        '*************************************************
        Dim S As String
        Dim Descri As String = ""


        ' DR is Nothing when the group shares no numbers, and then the parenthesised list is left
        ' out.
        If IsNothing(DR) = False Then
            Descri = " (" & String.Join(", ", DR) & ")"
        End If
        '
        If C = 1 Then
            S = "dezena repetida"
        Else
            S = "dezenas repetidas"
        End If

        ' The singular is used only when C = 1, and 0 takes the plural. For example: "No concurso
        ' 1500 teve 4 dezenas repetidas (1, 2, 4, 5), no primeiro grupo de 5 dezenas, em
        ' comparação com o concurso anterior."
        Return "No concurso " & Me.NUDsorteios.Value & " teve " & C & " " & S & Descri & ", no " & Testogruppo(L) & " grupo de 5 dezenas," & " em comparação com o concurso anterior."

    End Function

    '''''''''''''''''''''''''''''''''
    ''''''''' GRuppo
    '''''''''''''''''''''''''''''
    ' Dato il vettore dell'uscita ordinato, ritorna l'elemento struttura 
    ' del vettare che indica i numeri ripetuti in uno dei tre gruppi
    Public Structure TipoRepeticoesG
        Dim G1() As Byte
        Dim G2() As Byte
        Dim G3() As Byte
    End Structure
    '
    Public Function RitornaColG(ByVal Col() As Byte) As TipoRepeticoesG
        '
        ' Structura contenente il raggruppameno delle 15 dezene sorteiose in gruppi di 5 elementi
        Dim GruppoLocale As TipoRepeticoesG
        '
        '**************************************
        ' Estrapola il primo gruppo di 5 numeri/dezene dal vettore Col ordinato
        '**************************************
        '
        ' Dimensionamento dell'elemento
        ReDim GruppoLocale.G1(0 To 4)
        '
        For C0 As Byte = 0 To 4
            ' Groups follow Col's order, not numeric value. Col needs at least 15 entries, and
            ' with Col in ascending order G1 holds the five lowest drawn numbers. For example,
            ' 1,2,4,5,7,8,10,... gives G1 = 1,2,4,5,7 and G2 starting at 8.
            GruppoLocale.G1(C0) = Col(C0)       'GruppoLocale(Gruppo,elmento):=Sorteio(elemento)
        Next C0

        '**************************************
        ' Estrapola il secondo gruppo di 5 numeri/dezene dal vettore Col ordinato
        '**************************************

        ' Dimensionamento dell'elemento
        ReDim GruppoLocale.G2(0 To 4)
        '
        For C1 As Byte = 0 To 4
            GruppoLocale.G2(C1) = Col(C1 + 5)   'GruppoLocale(Gruppo,elmento):=Sorteio(elemento)
        Next C1

        '**************************************
        ' Estrapola il terzo gruppo di 5 numeri/dezene dal vettore Col ordinato
        '**************************************

        ' Dimensionamento dell'elemento
        ReDim GruppoLocale.G3(0 To 4)
        '
        For C2 As Byte = 0 To 4
            GruppoLocale.G3(C2) = Col(C2 + 10)  'GruppoLocale(Gruppo,elmento):=Sorteio(elemento)
        Next C2
        '
        '****************************
        ' Ritorna l'elmento struttura del vettore che individua i numeri ripetuti nell'uno/due gruppi
        '****************************
        Return GruppoLocale
    End Function
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaDimensionePanelGruppoRedPrima
    '''''''''''''''''''''''''''''''''
    ' Dato un gruppo con numeri sorteioso crea la descrizione, il tontipe e la dimensione ed il posizionmento del PAnel
    ' che evidenzia in nero i 5 elementi del gruppo nella Form ConcursoSorteio

    '***************************************************************************
    ' Indici, Variabili e Panel
    Public Sub AssegnaDimensionePanelGruppoRedPrima(ByVal Col() As Byte, ByVal G As Byte, ByVal P As Panel)
        '***************************************************************************
        '
        '***************************************************************************
        ' Dichiarazione e assegnazione delle locazione dei 3 gruppi (Gruppo 1,2,3)
        '***************************************************************************
        Dim GP As Byte = 0       'Indica il gruppo
        Dim C As Byte = 0       'Conta il numero delle dezene che fanno parte del gruppo sorteio
        Dim Cord As Byte = 0    'Conta il numero dei label con numeri nel gruppo
        Dim X_ As Integer
        Dim XF_ As Integer
        '
        '***************************************************************************
        ' Assegna il numero di colonne di pertinza per un gruppo di colonne:
        '   - Gruppo 1                    - Gruppo 2                          - Gruppo 3
        '   - Prima Colonna               - dopo la quinta colonna            - dopo la precedente
        '***************************************************************************
        Select Case G

            ' GP is the ordinal, among drawn slots counted from slot 0, of the group's first
            ' number. Groups of five start at the 1st, 6th and 11th drawn number.
            Case 0
                GP = 1

            Case 1
                GP = 6

            Case 2
                GP = 11

        End Select

        '*****************************************************
        ' Calcolo delle dimensione del Panel rispetto all'ultima colonna e scansione colonne della Form ConcursoSorteio
        '*****************************************************
        For X As Byte = 0 To Col.Length - 1


            '**************************************
            ' Controllo numero della colonna sorteio del gruppo 
            '**************************************
            If Col(X) <> 0 Then
                C = C + 1

                ' The first label of the group gives the panel's left edge X_.
                If C = GP Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna primo elemento del gruppo (numero > 0)
                    '***********************************
                    'colonna inizio X del Panel
                    Dim L As New Windows.Forms.Label()
                    L = Me.PanelConcursoPrima.Controls("LSP" & Format(X, ""))
                    Dim LP As Point = L.Location
                    X_ = LP.X

                    '*********************************** 
                    ' Passaggio primo elemento del gruppo
                    '***********************************

                ElseIf (C > GP) And (Cord <= 5) Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna ultimo elemento del gruppo  (numero > 0)
                    '***********************************

                    'colonna fine XF del Panel
                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoPrima.Controls("LSP" & Format(X, ""))
                    Dim FP As Point = F.Location
                    XF_ = FP.X + F.Size.Width

                    If Cord = 5 Then
                        Exit For
                    End If

                End If

            Else
                ' Undrawn slots that fall inside the span are hidden, so the highlight behind
                ' shows only the group's five numbers. AssegnaRisultato makes every label visible
                ' again when the mouse leaves.
                If Cord > 0 Then

                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoPrima.Controls("LSP" & Format(X, ""))
                    F.Visible = False

                End If
            End If

        Next X

        '****************************************
        ' Scrittura dimensionamento e visualizzazione del Panel dell'evidenziatore del numero di repetizione nel gruppo
        '****************************************
        P.Location = New Point(X_ - 2, 1)
        ' The panel reaches 2 px past each outer label. With drawn numbers 1,2,4,5,7 as group 0,
        ' X_ = 3 (slot 0) and XF_ = 3 + 6 * 29 + 25 = 202, so Location = (1, 1) and Size = (203,
        ' 40). Slots 2 and 5 (numbers 3 and 6) are hidden.
        P.Size = New Size(XF_ - X_ + 4, 40)
        P.Visible = True

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaDimensionePanelGruppoRedSorteio
    '''''''''''''''''''''''''''''''''
    ' Dato un gruppo con numeri sorteioso crea la descrizione, il tontipe e la dimensione ed il posizionmento del PAnel
    ' che evidenzia in nero i 5 elementi del gruppo nella Form ConcursoSorteio

    '***************************************************************************
    ' Indici, Variabili e Panel
    Public Sub AssegnaDimensionePanelGruppoRedSorteio(ByVal Col() As Byte, ByVal G As Byte, ByVal P As Panel)
        '***************************************************************************
        '
        '***************************************************************************
        ' Dichiarazione e assegnazione delle locazione dei 3 gruppi (Gruppo 1,2,3)
        '***************************************************************************
        Dim GP As Byte = 0       'Indica il gruppo
        Dim C As Byte = 0       'Conta il numero delle dezene che fanno parte del gruppo sorteio
        Dim Cord As Byte = 0    'Conta il numero dei label con numeri nel gruppo
        Dim X_ As Integer
        Dim XF_ As Integer
        '
        '***************************************************************************
        ' Assegna il numero di colonne di pertinza per un gruppo di colonne:
        '   - Gruppo 1                    - Gruppo 2                          - Gruppo 3
        '   - Prima Colonna               - dopo la quinta colonna            - dopo la precedente
        '***************************************************************************
        Select Case G

            Case 0
                GP = 1

            Case 1
                GP = 6

            Case 2
                GP = 11

        End Select

        '*****************************************************
        ' Calcolo delle dimensione del Panel rispetto all'ultima colonna e scansione colonne della Form ConcursoSorteio
        '*****************************************************
        For X As Byte = 0 To Col.Length - 1


            '**************************************
            ' Controllo numero della colonna sorteio del gruppo 
            '**************************************
            If Col(X) <> 0 Then
                ' The same walk as AssegnaDimensionePanelGruppoRedPrima, but over the LSS labels,
                ' which start at X = 5. The same group 0 example gives Location = (3, 1) and Size
                ' = (203, 40).
                C = C + 1

                If C = GP Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna primo elemento del gruppo (numero > 0)
                    '***********************************
                    'colonna inizio X del Panel
                    Dim L As New Windows.Forms.Label()
                    L = Me.PanelConcursoSorteio.Controls("LSS" & Format(X, ""))
                    Dim LP As Point = L.Location
                    X_ = LP.X

                    '*********************************** 
                    ' Passaggio primo elemento del gruppo
                    '***********************************

                ElseIf (C > GP) And (Cord <= 5) Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna ultimo elemento del gruppo  (numero > 0)
                    '***********************************

                    'colonna fine XF del Panel
                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoSorteio.Controls("LSS" & Format(X, ""))
                    Dim FP As Point = F.Location
                    XF_ = FP.X + F.Size.Width

                    If Cord = 5 Then
                        Exit For
                    End If

                End If

            Else
                If Cord > 0 Then

                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoSorteio.Controls("LSS" & Format(X, ""))
                    F.Visible = False

                End If
            End If

        Next X

        '****************************************
        ' Scrittura dimensionamento e visualizzazione del Panel dell'evidenziatore del numero di repetizione nel gruppo
        '****************************************
        P.Location = New Point(X_ - 2, 1)
        P.Size = New Size(XF_ - X_ + 4, 40)
        P.Visible = True

    End Sub

    '''''''''''''''''''''''''''''''''
    ''''''''' Testo
    '''''''''''''''''''''''''''''
    ' Aggiunge la parola appropiata al termine dei vari gruppi
    Public Function TitoloRepetidos(ByVal x As Byte) As String

        ' Any x other than 0 or 1 gets the third group's title.
        If x = 0 Then
            Return "Primeiro grupo de 5 dezenas sorteadas"
        ElseIf x = 1 Then
            Return "Segundo grupo de 5 dezenas sorteadas"
        Else
            Return "Terceiro grupo de 5 dezenas sorteadas"
        End If

    End Function
    '''''''''''''''''''''''''''''''''
    ''''''''' RepeticoesGruposNonRepetidos
    '''''''''''''''''''''''''''''
    ' Dopo l'assegnato il risulatato Rende trasparente labell delle NON Repetizioni in gruppi
    Public Sub AssegnaRepeticoesGruposNonRepetidos()

        '*************************************************************
        ' Visualizzazione del Label che evidenza che il numero e' present 
        ' nel in uno dei tre gruppi di Repetizioni non repetute
        '*************************************************************
        For Gruppo_ As Byte = 0 To RepeticoesGruposA.NonRepetidos.Length - 1
            '
            For RepeticoesGrupos_ As Byte = 0 To RepeticoesGruposA.NonRepetidos(Gruppo_).Grupo.Length - 1

                Dim L As New Windows.Forms.Label()
                ' Same reset for the undrawn rows, with the "LRGnR" names.
                L = Me.PanelRepeticoesGrupos.Controls("LRGnR" & Format(Gruppo_, "") & Format(RepeticoesGrupos_, ""))

                L.Text = ""   'Scrive sul Label delle repetizioni per indicare la presenza di almeno una Repetizione
                L.Cursor = Cursors.Default    'Cambia il puntarore del mouse per evidenziare che il Label diventa uan link
                L.AccessibleDescription = ""   'Scrive la descrizione delle repetizioni nel gruppo
                '
                ' Entrata con il mouse sopra un siegno di repetizione 
                RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelNonRepeticoesG_MouseEnter
                ' Rimozione della descrizione quando il mouse esce
                RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelNonRepeticoesG_MouseLeave
            Next

        Next

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' MouseEsceDaLabelNonRepeticoesG_MouseLeave
    '''''''''''''''''''''''''''''''''
    ' Nasconde il Panel che evidenzia il numero 
    '
    Public Sub MouseEsceDaLabelNonRepeticoesG_MouseLeave(sender As Object, e As EventArgs)

        '*************************************************************
        ' Ripristino della desctizione iniziale sotto le repetizioni in gruppo
        '*************************************************************
        Me.LabelDescrizioneRepeticoesGrupos.Text = "Posicionar o ponteiro do mouse sobre uma caixa com X para a descrição."

        '*************************************************************
        ' Nasconde il Panel dell'evidenziatore del 
        ' Concorso prima
        '*************************************************************
        Dim P As New Windows.Forms.Panel
        P = Me.PanelConcursoPrima.Controls("PPrima")
        P.Visible = False
        '
        '*************************************************************
        ' Concorso sorteio
        '*************************************************************
        Dim PS As New Windows.Forms.Panel
        PS = Me.PanelConcursoSorteio.Controls("PSorteio")
        PS.Visible = False

        '*************************************************************
        ' Ricostruzione del risultato del Concorso Prima e Sorteio
        '*************************************************************
        Call AssegnaRisultato()


    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' MouseSopraLabelNonRepeticoesG_MouseEnter
    '''''''''''''''''''''''''''''''''
    ' Visualizza il Pnael che evidenzia il numero 
    '
    Public Sub MouseSopraLabelNonRepeticoesG_MouseEnter(sender As Object, e As EventArgs)

        '******************************************
        ' Visulizza la descrizione delle repetizioni in gruppo
        '******************************************
        Me.LabelDescrizioneRepeticoesGrupos.Text = sender.AccessibleDescription

        '*************************************************************
        ' Copionamento e visualizzazione del Panel dell'evidenziatore del/ dei numeri che sono gruppo delle repetizioni
        ' Concorso prima
        '*************************************************************
        Dim P As New Windows.Forms.Panel
        P = Me.PanelConcursoPrima.Controls("PPrima")
        ' Same use of the first AccessibleName character, here 0 or 1 for the two undrawn groups.
        Call AssegnaDimensionePanelGruppoNonRedPrima(ColonnaPrima, Val(sender.AccessibleName(0)), P)
        '
        '*************************************************************
        ' Concorso sorteio
        '*************************************************************
        Dim PS As New Windows.Forms.Panel
        PS = Me.PanelConcursoSorteio.Controls("PSorteio")
        Call AssegnaDimensionePanelGruppoNonRedSorteio(ColonnaSorteio, Val(sender.AccessibleName(0)), PS)

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' ScriveToolTipTextRepeticoesNonG
    '''''''''''''''''''''''''''''''''
    ' Ritorna il testo del tooltiptext per la descrizione delle repetizioni nei grupi
    '
    Public Function ScriveToolTipTextRepeticoesNonG(ByVal L As Byte, ByVal C As Byte, ByVal DR() As String) As String

        '*************************************************
        ' Dichiarazione Variabili
        '*************************************************
        Dim S As String
        Dim Descri As String = ""


        If IsNothing(DR) = False Then
            Descri = " (" & String.Join(", ", DR) & ")"
        End If
        '
        If C = 1 Then
            S = "dezena repetida"
        Else
            S = "dezenas repetidas"
        End If

        ' Same wording rules as ScriveToolTipTextRepeticoesG, with the text marked as the undrawn
        ' numbers.
        Return "No concurso " & Me.NUDsorteios.Value & ", entre as dezenas não sorteadas, teve " & C & " " & S & Descri & ", no " & Testogruppo(L) & " grupo de 5 dezenas," & " em comparação com o concurso anterior."

    End Function

    '''''''''''''''''''''''''''''''''
    ''''''''' GRuppo
    '''''''''''''''''''''''''''''
    ' Dato il vettore dell'uscita ordinato, ritorna l'elemento struttura 
    ' del vettare che indica i numeri non sorteiati in uno dei due gruppi
    Public Structure TipoNonRepetidosG
        Dim G1() As Byte
        Dim G2() As Byte
    End Structure
    '
    Public Function RitornaColNonG(ByVal Col() As Byte) As TipoNonRepetidosG
        '
        ' Structura contenente il raggruppameno delle 10 dezene non sorteiose in gruppi di 5 elementi
        Dim GruppoLocale As TipoNonRepetidosG
        '
        '*******************************
        ' Visualizzazione dei due gruppi non ripetuti per gruppi NON Repetzioni
        '*******************************
        Dim G1 As Byte = 0
        Dim G2 As Byte = 0
        '
        '*******************************
        ' Dimensionamento dei due vettori NON Repetizione
        '*******************************
        ReDim GruppoLocale.G1(0 To 4)
        ' Col must leave exactly ten of 1..25 unlisted. An eleventh missing number would index
        ' past G2's five slots and throw, and fewer leave trailing zeros in G2.
        ReDim GruppoLocale.G2(0 To 4)
        '
        '*******************************
        ' Riempamento dei vettori NON Repetizione
        '*******************************
        For X As Byte = 1 To 25
            '
            '*******************************
            ' Scompozione dei vettori NON Repetizione nei due vettori
            '*******************************
            If G1 <= 4 Then
                ' X is a Byte to match Col's element type, so IndexOf compares values of the same
                ' type. Once G1 has five numbers, every later missing number goes to G2. For
                ' example, if 3,6,9,12,15,17,19,21,23,24 are missing, G1 = 3,6,9,12,15 and G2 =
                ' 17,19,21,23,24.
                If Array.IndexOf(Col, X) = -1 Then
                    GruppoLocale.G1(G1) = X
                    G1 = G1 + 1
                End If
            Else
                If Array.IndexOf(Col, X) = -1 Then
                    GruppoLocale.G2(G2) = X
                    G2 = G2 + 1
                End If
            End If
        Next X
        '
        '********************************
        ' Ritorno del vettore con la struttura delle non Repetizioni
        '********************************
        Return GruppoLocale
    End Function
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaDimensionePanelGruppoNonRedPrima
    '''''''''''''''''''''''''''''''''
    ' Dato un gruppo con numeri non sorteiosi crea la dimensione ed il posizionmento del PAnel
    ' che evidenzia i 5 elementi del gruppo nella Form ConcursoSorteio

    '***************************************************************************
    ' Indici, Variabili e Panel
    Public Sub AssegnaDimensionePanelGruppoNonRedPrima(ByVal Col() As Byte, ByVal G As Byte, ByVal P As Panel)
        '***************************************************************************
        '
        '***************************************************************************
        ' Dichiarazione e assegnazione delle locazione dei 3 gruppi (Gruppo 1,2,3)
        '***************************************************************************
        Dim GP As Byte = 0       'Indica il gruppo
        Dim C As Byte = 0       'Conta il numero delle dezene che fanno parte del gruppo
        Dim Cord As Byte = 0    'Conta il numero dei label con numeri nel gruppo
        Dim X_ As Integer
        Dim XF_ As Integer
        '
        '***************************************************************************
        ' Assegna il numero di colonne di pertinza per un gruppo di colonne:
        '   - Gruppo 1                    - Gruppo 2                          - Gruppo 3
        '   - Prima Colonna               - dopo la quinta colonna            - dopo la precedente
        '***************************************************************************
        Select Case G

            Case 0
                GP = 1

            Case 1
                GP = 6

            Case 2
                GP = 11

        End Select

        '*****************************************************
        ' Calcolo delle dimensione del Panel rispetto all'ultima colonna e scansione colonne della Form ConcursoSorteio
        '*****************************************************
        For X As Byte = 0 To Col.Length - 1


            '**************************************
            ' Controllo numero della colonna non sorteio del gruppo 
            '**************************************
            If Col(X) = 0 Then
                ' Here undrawn slots (value 0) are counted instead. G comes only from undrawn-row
                ' labels, so it is 0 or 1 and GP is 1 or 6. Drawn slots inside the span are
                ' hidden.
                C = C + 1

                If C = GP Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna primo elemento del gruppo
                    '***********************************
                    'colonna inizio X del Panel
                    Dim L As New Windows.Forms.Label()
                    L = Me.PanelConcursoPrima.Controls("LSP" & Format(X, ""))
                    Dim LP As Point = L.Location
                    X_ = LP.X

                    '*********************************** 
                    ' Passaggio primo elemento del gruppo
                    '***********************************

                ElseIf (C > GP) And (Cord <= 5) Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna ultimo elemento del gruppo
                    '***********************************

                    'colonna fine XF del Panel
                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoPrima.Controls("LSP" & Format(X, ""))
                    Dim FP As Point = F.Location
                    XF_ = FP.X + F.Size.Width

                    If Cord = 5 Then
                        Exit For
                    End If

                End If

            Else
                If Cord > 0 Then

                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoPrima.Controls("LSP" & Format(X, ""))
                    F.Visible = False

                End If
            End If

        Next X

        '****************************************
        ' Scrittura dimensionamento e visualizzazione del Panel dell'evidenziatore del numero di repetizione nel gruppo
        '****************************************
        P.Location = New Point(X_ - 2, 1)
        P.Size = New Size(XF_ - X_ + 4, 40)
        P.Visible = True

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaDimensionePanelGruppoNonRedSorteio
    '''''''''''''''''''''''''''''''''
    ' Dato un gruppo con numeri non sorteiosi crea la dimensione ed il posizionmento del PAnel
    ' che evidenzia i 5 elementi del gruppo nella Form ConcursoSorteio

    '***************************************************************************
    ' Indici, Variabili e Panel
    Public Sub AssegnaDimensionePanelGruppoNonRedSorteio(ByVal Col() As Byte, ByVal G As Byte, ByVal P As Panel)
        '***************************************************************************
        '
        '***************************************************************************
        ' Dichiarazione e assegnazione delle locazione dei 3 gruppi (Gruppo 1,2,3)
        '***************************************************************************
        Dim GP As Byte = 0       'Indica il gruppo
        Dim C As Byte = 0       'Conta il numero delle dezene che fanno parte del gruppo
        Dim Cord As Byte = 0    'Conta il numero dei label con numeri nel gruppo
        Dim X_ As Integer
        Dim XF_ As Integer
        '
        '***************************************************************************
        ' Assegna il numero di colonne di pertinza per un gruppo di colonne:
        '   - Gruppo 1                    - Gruppo 2                          - Gruppo 3
        '   - Prima Colonna               - dopo la quinta colonna            - dopo la precedente
        '***************************************************************************
        Select Case G

            Case 0
                GP = 1

            Case 1
                GP = 6

            Case 2
                GP = 11

        End Select

        '*****************************************************
        ' Calcolo delle dimensione del Panel rispetto all'ultima colonna e scansione colonne della Form ConcursoSorteio
        '*****************************************************
        For X As Byte = 0 To Col.Length - 1


            '**************************************
            ' Controllo numero della colonna non sorteio del gruppo 
            '**************************************
            If Col(X) = 0 Then
                ' The undrawn-slot walk of AssegnaDimensionePanelGruppoNonRedPrima, run over the
                ' LSS labels of the current draw.
                C = C + 1

                If C = GP Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna primo elemento del gruppo
                    '***********************************
                    'colonna inizio X del Panel
                    Dim L As New Windows.Forms.Label()
                    L = Me.PanelConcursoSorteio.Controls("LSS" & Format(X, ""))
                    Dim LP As Point = L.Location
                    X_ = LP.X

                    '*********************************** 
                    ' Passaggio primo elemento del gruppo
                    '***********************************

                ElseIf (C > GP) And (Cord <= 5) Then

                    Cord = Cord + 1

                    '***********************************
                    ' Localizzazione colonna ultimo elemento del gruppo
                    '***********************************

                    'colonna fine XF del Panel
                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoSorteio.Controls("LSS" & Format(X, ""))
                    Dim FP As Point = F.Location
                    XF_ = FP.X + F.Size.Width

                    If Cord = 5 Then
                        Exit For
                    End If

                End If

            Else
                If Cord > 0 Then

                    Dim F As New Windows.Forms.Label()
                    F = Me.PanelConcursoSorteio.Controls("LSS" & Format(X, ""))
                    F.Visible = False

                End If
            End If

        Next X

        '****************************************
        ' Scrittura dimensionamento e visualizzazione del Panel dell'evidenziatore del numero di repetizione nel gruppo
        '****************************************
        P.Location = New Point(X_ - 2, 1)
        P.Size = New Size(XF_ - X_ + 4, 40)
        P.Visible = True

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''
    'Testo()
    ' Aggiungela parle apropiata 
    Public Function TitoloNonRepetidos(ByVal x As Byte) As String

        ' Any x other than 0 gets the second undrawn group's title.
        If x = 0 Then
            Return "Primeiro grupo de 5 dezenas não sorteadas"
        Else
            Return "Segundo grupo de 5 dezenas não sorteadas"
        End If

    End Function
    '''''''''''''''''''''''''''''''''
    ''''''''' DisezanRisultato
    '''''''''''''''''''''''''''''''''
    ' Disegna il risultato sui Panel del concorso precedente al sorteio e del sorteio.
    ' Disegna le 25 label che conpongono le dezene da 1 a 25 di entrambi i panel
    ' 
    Public Sub DisegnaRisultato()

        '
        ' Impostazione della posizione X dell'elmento Panel
        '' Impostazione delle distanze
        '
        Dim PosLabelX As Integer = 3
        Dim PosLabelY As Integer = 8
        Dim DistLabelX As Integer = 4
        '
        ' Latezza e larghezza delle label delle colonne
        Dim SizLabelX As Integer = 25
        Dim SizLabelY As Integer = 25

        '
        '*******************************************************************
        ' Disegno dei Label dei numerin sul Panel per tutti la colonne
        '*******************************************************************
        '
        For X As Byte = 0 To Me.ColonnaPrima.Length - 1
            '
            Dim LC As New Windows.Forms.Label
            ' The names "LSP" & slot (0 to 24) are what the panel sizing routines and
            ' AssegnaRisultato look up. Labels step 29 px from X = 3, so slot 24 starts at 699 and
            ' ends at 724, within the panel's 746 width.
            LC.Name = "LSP" & Format(X, "")
            LC.Size = New Size(SizLabelX, SizLabelY)
            LC.Location = New Point(PosLabelX, PosLabelY)
            LC.Text = Format(X + 1, "")
            LC.TextAlign = ContentAlignment.MiddleCenter
            Me.PanelConcursoPrima.Controls.Add(LC)

            '
            PosLabelX = PosLabelX + SizLabelX + DistLabelX

        Next

        '*************************************************************
        ' Creazione del Panel che visualizzera' il gruopo di numeri che sono il risultato di una repetizione
        '*************************************************************
        Dim PP As New Windows.Forms.Panel
        PP.Name = "PPrima"
        PP.BackColor = Color.LightCyan
        PP.BorderStyle = BorderStyle.FixedSingle
        PP.Size = New Size(40, 40)
        PP.Location = New Point(1, 1)
        PP.Visible = False
        ' Added after the 25 number labels, so it sits behind them in z-order and the numbers stay
        ' visible on the highlight. The MouseEnter and MouseLeave handlers find it by the name
        ' "PPrima".
        Me.PanelConcursoPrima.Controls.Add(PP)
        '
        '*******************************************************************
        ' Disegno dei Label dei numerin sul Panel per tutti la colonne
        '*******************************************************************
        '
        PosLabelX = 5
        '
        For X As Byte = 0 To Me.ColonnaSorteio.Length - 1
            '
            Dim LC As New Windows.Forms.Label
            ' Same layout named "LSS" & slot, but starting at X = 5, so both boards are offset by
            ' 2 px.
            LC.Name = "LSS" & Format(X, "")
            LC.Size = New Size(SizLabelX, SizLabelY)
            LC.Location = New Point(PosLabelX, PosLabelY)
            LC.Text = Format(X + 1, "")
            LC.TextAlign = ContentAlignment.MiddleCenter
            Me.PanelConcursoSorteio.Controls.Add(LC)

            '
            PosLabelX = PosLabelX + SizLabelX + DistLabelX

        Next
        '*************************************************************
        ' Creazione del Panel che visualizzera' il gruopo di numeri che sono il risultato di una repetizione
        '*************************************************************
        Dim PS As New Windows.Forms.Panel
        PS.Name = "PSorteio"
        PS.BackColor = Color.LightCyan
        PS.BorderStyle = BorderStyle.FixedSingle
        PS.Size = New Size(40, 40)
        PS.Location = New Point(1, 1)
        PS.Visible = False
        ' Looked up as "PSorteio" by the same handlers.
        Me.PanelConcursoSorteio.Controls.Add(PS)

    End Sub
    '''''''''''''''''''''''''''''''''
    ''''''''' AssegnaRisultato
    '''''''''''''''''''''''''''''''''
    ' Assegna il risulatato del concorso prima e dell'ultimo sorteio sui Panel
    '
    Public Sub AssegnaRisultato()
        '
        ' Colonna Prima
        '
        Me.LabelConcursoPrima.Text = "Concurso " & NUDsorteios.Value - 1
        '
        For T As Byte = 0 To Me.ColonnaPrima.Length - 1
            '
            Dim LC As New Windows.Forms.Label
            LC = Me.PanelConcursoPrima.Controls("LSP" & Format(T, ""))
            ' Visible is set again because the highlight routines hide labels inside a span.
            LC.Visible = True
            ' A 0 slot shows as undrawn in grey and without a border. Any other value shows as
            ' drawn.
            If colonnaPrima(T) = 0 Then
                '
                LC.BorderStyle = Windows.Forms.BorderStyle.None
                LC.BackColor = Drawing.Color.LightGray
                '
            Else
                '
                LC.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                LC.BackColor = Drawing.Color.OrangeRed
                '
            End If

        Next
        '
        ' Colonna del sorteio successivo a quello di Prima 
        '
        Me.LabelConcursoSorteio.Text = "Concurso " & NUDsorteios.Value
        '
        For T As Byte = 0 To Me.ColonnaSorteio.Length - 1
            '
            Dim LC As New Windows.Forms.Label
            LC = Me.PanelConcursoSorteio.Controls("LSS" & Format(T, ""))
            LC.Visible = True
            ' The current draw's board, filled by the same rule from ColonnaSorteio.
            If colonnaSorteio(T) = 0 Then
                '
                LC.BorderStyle = Windows.Forms.BorderStyle.None
                LC.BackColor = Drawing.Color.LightGray
                '
            Else
                '
                LC.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                LC.BackColor = Drawing.Color.OrangeRed
                '
            End If

        Next
    End Sub

End Class
