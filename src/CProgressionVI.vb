Imports Microsoft.VisualBasic
Imports System
Imports System.Math

''' <summary>
''' Classe que contém métodos para obtenção de progressões de Fleshler and Hoffman;
''' Catania and Reynolds para uso em análises comportamentais.
''' </summary>
Public Class CProgressionVI

    ''' <summary>
    ''' Vx and Elem are at least 2 once CheckValues has run, and every method sizes its arrays from
    ''' Elem.
    ''' </summary>
    Private Vx As Integer
    Private Elem As Integer

    Public Sub New()
        ' Starting at 2 and 2 lets the methods run before any input is given, and it shows no
        ' warning.
        CheckValues(2, 2)
    End Sub

    'Verifica se os valores de VI e número de elementos são maiores ou iguais a dois
    Public Sub CheckValues(ByVal VxValue As Integer, ByVal ElemValue As Integer)
        If VxValue >= 2 Then
            Vx = VxValue
        Else
            Vx = 2
            MessageBox.Show("The VI or VR values have been changed for 2!", _
                "WARNING!", Windows.Forms.MessageBoxButtons.OK, _
                Windows.Forms.MessageBoxIcon.Information)
        End If
        If ElemValue >= 2 Then
            Elem = ElemValue
        Else
            Elem = 2
            MessageBox.Show("The number of elements have been changed for 2!", _
                "WARNING!", Windows.Forms.MessageBoxButtons.OK, _
                Windows.Forms.MessageBoxIcon.Information)
        End If
    End Sub


    ''' <summary>
    ''' Função para cálculo da progressão de Fleshler and Hoffman (1962), para uso em 
    ''' delineamentos de reforçamento em Análises Comportamentais.
    ''' </summary>
    ''' <returns>Progressão de Fleshler e Hoffman na ordem crescente de VIs</returns>
    Public Function Fleshler_Hoffman() As Integer()
        Dim i As Integer
        Dim somat As Double

        Dim FeH(Elem - 1) As Integer

        For i = 1 To FeH.GetUpperBound(0)
            ' For Vx=10, Elem=2, i=1 this is 10*(1 - ln 2) = 3.07, which gives 3.
            somat = Vx * (1 + Log(Elem) + ((Elem - i) * Log(Elem - i)) - ((Elem - i + 1) * Log(Elem - i + 1)))
            ' A term that rounds to 0 is raised to 1, so no interval is zero.
            If CInt(somat) = 0 Then
                somat = 1
            End If
            FeH(i - 1) = CInt(somat)
        Next
        ' After the loop i equals Elem, so this fills the last slot. It is done outside the loop
        ' because there (Elem - i) * Log(Elem - i) would be 0 * Log(0), which is NaN. For Vx=10,
        ' Elem=2 this is 10*(1 + ln 2) = 16.93, which gives 17, and the mean of 3 and 17 is 10.
        somat = Vx * (1 + (Log(Elem) - Log(1)))
        FeH(i - 1) = CInt(somat)

        Return FeH
    End Function

    ''' <summary>
    ''' Função para cálculo da progressão ALEATÓRIA de Fleshler and Hoffman (1962), para 
    ''' uso em delineamentos de reforçamento em Análises Comportamentais.
    ''' </summary>
    ''' <returns>Progressão ALEATÓRIA de Fleshler e Hoffman</returns>
    Public Function Fleshler_Hoffman_RND() As Integer()

        Dim FeH_RND(Elem - 1) As Integer

        Fleshler_Hoffman().CopyTo(FeH_RND, 0)
        ' ShuffleArray reorders FeH_RND in place.
        ShuffleArray(FeH_RND)

        Return FeH_RND

    End Function

    ''' <summary>
    ''' Função para cálculo da progressão de Catania and Reynolds (1968), para uso em 
    ''' delineamentos de reforçamento em Análises Comportamentais.
    ''' </summary>
    ''' <returns>Progressão de Catania and Reynolds na ordem crescente de VIs</returns>
    Public Function Catania_Reynolds() As Integer()
        Dim i As Integer
        Dim CeR(Elem - 1) As Integer
        Dim somat As Double

        For i = 1 To Elem
            ' The running sum stays Double and is rounded only on storage, so rounding does not
            ' add up. For Vx=10, Elem=2 it gives 5, then 15.
            somat = somat + (Vx / (Elem + 1 - i))
            CeR(i - 1) = CInt(somat)
        Next

        Return CeR

    End Function

    ''' <summary>
    ''' Função para cálculo da progressão ALEATÓRIA de Catania and Reynolds (1968), para uso  
    ''' em delineamentos de reforçamento em Análises Comportamentais.
    ''' </summary>
    ''' <returns>Progressão de ALEATÓRIA de Catania and Reynolds </returns>
    Public Function Catania_Reynolds_RND() As Integer()

        Dim CeR_RND(Elem - 1) As Integer

        Catania_Reynolds().CopyTo(CeR_RND, 0)
        ShuffleArray(CeR_RND)
        Return CeR_RND

    End Function

    ' Embaralhar array
    ''' <summary>
    ''' Função utilizada para "embaralhar" os valores de um array do tipo inteiro usado para
    ''' gerar as progressões aleatórias.
    ''' </summary>
    ''' <param name="ReceivedArray">Array de VIs a ser embaralhado.
    ''' </param>
    ''' <returns>O mesmo array, com os valores embaralhados.
    ''' </returns>
    Public Function ShuffleArray(ByVal ReceivedArray() As Integer) As Integer()

        ' Each call makes a new Random seeded from the system clock.
        Dim NewRandom As Random = New Random
        Dim AuxArray As ArrayList = New ArrayList
        Dim i As Integer
        Dim z As Integer
        Dim y As Integer

        For i = 0 To ReceivedArray.GetUpperBound(0)
            AuxArray.Add(ReceivedArray(i))
        Next
        z = ReceivedArray.GetUpperBound(0) + 1
        For i = 0 To ReceivedArray.GetUpperBound(0)
            ' Next(0, z) excludes z. Each drawn value is removed, so the result is a permutation
            ' of the input.
            y = NewRandom.Next(0, z)
            ReceivedArray(i) = AuxArray(y)
            AuxArray.RemoveAt(y)
            z = z - 1
        Next

        Return ReceivedArray

    End Function


End Class
