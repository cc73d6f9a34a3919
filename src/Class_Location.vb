' Holds one location's name, country, latitude, climate classes and monthly tables, and loads a
' list of them from a text file split on the configured separator. ReadInFile reads a fixed block
' of lines after each "Location" row into a new instance, then sorts the list with
' Class_Comparateur. Liste and Element work on that list.
Imports System.IO

Public Class Class_Location
    Public Location As String
    Public Country As String
    Public Latitude As Double
    Public Climat As Climate
    Public GeigerClimat As GeigerClimate
    ''' <summary>
    ''' The upper bounds are 12 and 4, so index 0 exists, but the loader fills only months 1 to 12
    ''' and columns 1 to 4.
    ''' </summary>
    Public Isolk(12, 4), Isolkroof(12), Theta_ext(12), fH_shut(12), fsh_with(12, 4) As Double

    Public Sub New()
        Location = ""
        Country = ""
        Latitude = 0
        Climat = Climate.Intermediate
        GeigerClimat = GeigerClimate.Csa
        For i As Integer = 0 To 12
            For j As Integer = 0 To 4
                Isolk(i, j) = 0
                fsh_with(i, j) = 0
            Next
            Isolkroof(i) = 0
            Theta_ext(i) = 0
            fH_shut(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Appends to the caller's list rather than replacing it. After each "Location" row, lines +1
    ''' to +4 give country, latitude, Climate and GeigerClimate in field 1, and line +5 is not read.
    ''' The file must hold all 16 lines that follow each marker.
    ''' </summary>
    Public Shared Sub ReadInFile(FileName As String, ByRef ListeLocation As List(Of Class_Location))
        Dim tmpLoc As Class_Location
        Dim out1, out2, out3, out4, out5, out6, out7, out8, out9, out10, out11, out12, out13, out14 As String()
        Dim lines As IEnumerable(Of String) = File.ReadAllLines(FileName)
        Dim elt As String()
        For i As Integer = 0 To lines.Count - 1
            elt = lines(i).Split(char.Parse(My.Settings.Separateur))
            If elt(0) = "Location" Then
                'New location
                tmpLoc = New Class_Location
                tmpLoc.Location = elt(1)
                out2 = lines(i + 1).Split(char.Parse(My.Settings.Separateur))
                tmpLoc.Country = out2(1)
                out3 = TraiteReal(lines(i + 2)).Split(char.Parse(My.Settings.Separateur))
                tmpLoc.Latitude = out3(1)
                out4 = lines(i + 3).Split(char.Parse(My.Settings.Separateur))
                ' Enum.Parse needs the text to match a member name exactly, case included, or it
                ' throws.
                tmpLoc.Climat = [Enum].Parse(GetType(Climate), out4(1))
                out5 = lines(i + 4).Split(char.Parse(My.Settings.Separateur))
                tmpLoc.GeigerClimat = [Enum].Parse(GetType(GeigerClimate), out5(1))
                out7 = lines(i + 6).Split(char.Parse(My.Settings.Separateur))
                out8 = lines(i + 7).Split(char.Parse(My.Settings.Separateur))
                out9 = lines(i + 8).Split(char.Parse(My.Settings.Separateur))
                out10 = lines(i + 9).Split(char.Parse(My.Settings.Separateur))
                ' Rows are read out of file order: +6 to +9 fill Isolk columns 1 to 4, +10 fills
                ' Isolkroof, +11 Theta_ext, +12 fH_shut, and +13 to +16 fill fsh_with columns 1 to
                ' 4.
                out6 = lines(i + 10).Split(char.Parse(My.Settings.Separateur))
                out11 = lines(i + 11).Split(char.Parse(My.Settings.Separateur))
                out1 = lines(i + 12).Split(char.Parse(My.Settings.Separateur))
                out13 = lines(i + 13).Split(char.Parse(My.Settings.Separateur))
                out12 = lines(i + 14).Split(char.Parse(My.Settings.Separateur))
                out14 = lines(i + 15).Split(char.Parse(My.Settings.Separateur))
                Dim out15() As String = lines(i + 16).Split(char.Parse(My.Settings.Separateur))
                ' j starts at 1 because field 0 of each row holds its label.
                For j As Integer = 1 To 12
                    tmpLoc.Isolk(j, 1) = TraiteReal(out7(j))
                    tmpLoc.Isolk(j, 2) = TraiteReal(out8(j))
                    tmpLoc.Isolk(j, 3) = TraiteReal(out9(j))
                    tmpLoc.Isolk(j, 4) = TraiteReal(out10(j))

                    tmpLoc.Isolkroof(j) = TraiteReal(out6(j))
                    tmpLoc.Theta_ext(j) = TraiteReal(out11(j))
                    tmpLoc.fH_shut(j) = TraiteReal(out1(j))

                    tmpLoc.fsh_with(j, 1) = TraiteReal(out13(j))
                    tmpLoc.fsh_with(j, 2) = TraiteReal(out12(j))
                    tmpLoc.fsh_with(j, 3) = TraiteReal(out14(j))
                    tmpLoc.fsh_with(j, 4) = TraiteReal(out15(j))


                Next
                ListeLocation.Add(tmpLoc)

            End If
        Next
        ListeLocation.Sort(New Class_Comparateur)
        If elt IsNot Nothing Then elt(0) = ""
    End Sub

    ''' <summary>
    ''' Names come back in list order, which is the sorted order when the list was filled by
    ''' ReadInFile.
    ''' </summary>
    Public Shared Function Liste(ListeLoc As List(Of Class_Location)) As List(Of String)
        Dim List As New List(Of String)
        For Each Loc As Class_Location In ListeLoc
            List.Add(Loc.Location)
        Next
        Return List
    End Function

    ''' <summary>
    ''' The loop scans the whole list, so with duplicate names the last match wins. With no match,
    ''' Nothing is returned.
    ''' </summary>
    Public Shared Function Element(ListeLoc As List(Of Class_Location), Loc As String) As Class_Location
        Dim Retour As Class_Location
        For Each Location As Class_Location In ListeLoc
            If Location.Location = Loc Then
                Retour = Location
            End If
        Next

        Return Retour
    End Function

End Class
