' Describes a set of numbers from 1 to 25 laid out on a five-by-five board, where each block of
' five consecutive numbers is a row and numbers five apart share a column. It counts how many
' members of the set fall in each row and in each column and joins the counts with dashes. The
' sorted forms ignore which row or column holds each count, so they act as shape patterns.
' AssegnaXLC collects the distinct sorted patterns into the two public lists, and TrovaSequencias
' joins the row and column patterns with a slash.
Option Explicit On
Imports System.Windows.Forms
Module Functions_Processamento
    Structure TipoListaXlinhas
        Dim Sequencia As String
        Dim Quantidade As Integer
    End Structure
    Public ListaXlinhas As New List(Of String)
    Public ListaXcolunas As New List(Of String)


    'Assegna le combinazioni sole alla Lista da Controllare per eliminare 
    'poi le combinazioni se i filtri combinazioni vengono accesi in qualsiasi momento 
    Public Sub AssegnaXLC(ByVal Col() As Byte)
        Dim SequenzaLinee As String = TrovaSequenciaLinhasSort(Col)
        Dim SequenzaColonne As String = TrovaSequenciaColunasSort(Col)
        Dim Trovato As Boolean
        ' This is a linear search, and a pattern is added only if no equal string is already
        ' listed, so repeated calls with boards of the same shape leave the list unchanged.
        For i As Integer = 0 To ListaXlinhas.Count - 1
            If ListaXlinhas(i) = SequenzaLinee Then
                Trovato = True
                Exit For
            End If
        Next
        If Trovato = False Then ListaXlinhas.Add(SequenzaLinee)
        ' Reset needed, otherwise a hit on the row pattern would stop a new column pattern from
        ' being added.
        Trovato = False
        For i As Integer = 0 To ListaXcolunas.Count - 1
            If ListaXcolunas(i) = SequenzaColonne Then
                Trovato = True
                Exit For
            End If
        Next
        If Trovato = False Then ListaXcolunas.Add(SequenzaColonne)
    End Sub

    Public Sub Fine()

    End Sub
    Public Function TrovaSequencias(ByVal Col() As Byte) As String
        ' Example: numbers 1 to 15 fill rows one to three completely and put three in each column,
        ' so the result is 0-0-5-5-5/3-3-3-3-3.
        Dim Sequenza As String = TrovaSequenciaLinhasSort(Col) & "/" & TrovaSequenciaColunasSort(Col)
        Return Sequenza
    End Function
    ' Sequenza di 2, 3, 4 linee o colonne del sorteio
    Public Function TrovaSequenciaLinhasSort(ByVal Col() As Byte) As String
        Dim Sequenza As String = ""
        Dim qta As Byte
        Dim listaqta As New List(Of Byte)
        ' liz takes 1, 6, 11, 16 and 21, the first number of each row, and reaches 26 after the
        ' fifth pass, so listaqta always gets exactly five counts.
        Dim liz As Byte = 1
        Do
            qta = 0
            For x As Byte = liz To liz + 4
                ' Contains tests presence only, so duplicate entries in Col count once and values
                ' outside 1 to 25 are ignored; an empty Col gives 0-0-0-0-0.
                If Col.Contains(x) Then qta += 1
            Next
            listaqta.Add(qta)
            liz += 5
        Loop Until liz > 25
        ' Sorting drops row positions: {1,2,6} and {16,21,22} both yield 0-0-0-1-2.
        listaqta.Sort()
        For i As Byte = 0 To listaqta.Count - 1
            Sequenza = Sequenza & Format(listaqta(i), "") & "-"
        Next
        ' Removes the trailing dash; the string is never empty here because five counts were
        ' always appended.
        Sequenza = Mid(Sequenza, 1, Sequenza.Length - 1)
        Debug.Print(Sequenza)
        Return Sequenza
    End Function
    Public Function TrovaSequenciaColunasSort(ByVal Col() As Byte) As String
        ' Each row of Tabella lists one board column, the numbers that are five apart.
        Dim Tabella(,) As Byte = {
                                {1, 6, 11, 16, 21},
                                {2, 7, 12, 17, 22},
                                {3, 8, 13, 18, 23},
                                {4, 9, 14, 19, 24},
                                {5, 10, 15, 20, 25}}
        Dim Sequenza As String = ""
        Dim qta As Byte
        Dim listaqta As New List(Of Byte)
        For i As Byte = 0 To 4
            qta = 0
            For ii As Byte = 0 To 4
                If Col.Contains(Tabella(i, ii)) Then qta += 1
            Next
            listaqta.Add(qta)
        Next
        listaqta.Sort()
        For i As Byte = 0 To listaqta.Count - 1
            Sequenza = Sequenza & Format(listaqta(i), "") & "-"
        Next
        Sequenza = Mid(Sequenza, 1, Sequenza.Length - 1)
        Return Sequenza
    End Function


    Public Function TrovaSequencia(ByVal Col() As Byte) As String
        Dim Tabella(,) As Byte = {
                                {1, 6, 11, 16, 21},
                                {2, 7, 12, 17, 22},
                                {3, 8, 13, 18, 23},
                                {4, 9, 14, 19, 24},
                                {5, 10, 15, 20, 25}}
        Dim Sequenza As String = ""
        Dim qta As Byte
        For i As Byte = 0 To 4
            qta = 0
            For ii As Byte = 0 To 4
                If Col.Contains(Tabella(i, ii)) Then qta += 1
            Next
            ' Unlike the sorted forms, counts stay in column order, so 1 to 5 give 1-1-1-1-1 while
            ' 1, 6 and 11 give 3-0-0-0-0.
            Sequenza = Sequenza & qta & "-"
        Next
        Sequenza = Mid(Sequenza, 1, Sequenza.Length - 1)
        Return Sequenza
    End Function

End Module
