Imports DRATATIA.Mod_Declarations

''' <summary>
''' Text-file access shared by the language files, the INI, the .ame and parameter files and the
''' sheeting database. Every file is written and read back as UTF-8.
''' </summary>
Module Mod_AccesFichiers

    ''' <summary>
    ''' Lines of a text file, whole or only one section. A missing file gives no lines.
    ''' </summary>
    Public Class cls_LinesOfFile

        ' Passed ByRef by callers, so this stays a field.
        Public Lines As New List(Of String)

        Public Sub New(ByVal FileName As String)
            If IO.File.Exists(FileName) Then Lines.AddRange(IO.File.ReadAllLines(FileName, System.Text.Encoding.UTF8))
        End Sub

        Public Sub New(ByVal FileName As String, ByVal Section As String)
            LireFile(FileName, Section)
        End Sub

        Public ReadOnly Property LineNumber() As Integer
            Get
                Return Lines.Count
            End Get
        End Property

        ''' <summary>
        ''' Keeps only the lines after the header Section, up to the next line that starts with "#".
        ''' </summary>
        Public Sub LireFile(ByVal FileName As String, ByVal Section As String)
            Dim lDansSection As Boolean = False
            Lines.Clear()
            If Not IO.File.Exists(FileName) Then Exit Sub
            For Each Ligne As String In IO.File.ReadAllLines(FileName, System.Text.Encoding.UTF8)
                If Ligne.StartsWith("#") Then
                    lDansSection = (Ligne.Trim.ToUpper = Section.ToUpper)
                ElseIf lDansSection Then
                    Lines.Add(Ligne)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Fills KEY = value pairs (key trimmed and upper case, value trimmed). A key already in the
        ''' dictionary is overwritten, since the same dictionaries are refilled on a language change.
        ''' </summary>
        Public Sub CreationBloc(ByRef Bloc As Dictionary(Of String, String))
            Dim iEgal As Integer
            For Each Ligne As String In Lines
                iEgal = Ligne.IndexOf("=")
                If iEgal > 0 AndAlso Not Ligne.StartsWith("#") Then
                    Bloc(Ligne.Substring(0, iEgal).Trim.ToUpper) = Ligne.Substring(iEgal + 1).Trim
                End If
            Next
        End Sub

    End Class

    ''' <summary>
    ''' Splits a line on the separators. Words are returned 1-based in Mots(1..NbMots); empty tokens
    ''' are dropped.
    ''' </summary>
    Public Sub DecomposeLine(ByVal Ligne As String, ByVal Separateurs() As String, ByRef Mots() As String, ByRef NbMots As Integer)
        Dim Tokens() As String = Ligne.Split(Separateurs, StringSplitOptions.RemoveEmptyEntries)
        NbMots = Tokens.Length
        ReDim Mots(NbMots)
        Array.Copy(Tokens, 0, Mots, 1, NbMots)
    End Sub

    ''' <summary>
    ''' Creates or overwrites the file, one line per item.
    ''' </summary>
    Public Sub EcrireFile(ByVal FileName As String, ByVal Lines As List(Of String))
        IO.File.WriteAllLines(FileName, Lines, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Deletes the language copies of the Config folder.
    ''' </summary>
    Public Sub SupprimeLNG()
        For Each Fichier As String In IO.Directory.GetFiles(RepLogiciel.Config, "*.LNG")
            IO.File.Delete(Fichier)
        Next
    End Sub

    Public Sub SupprimeBIM(ByVal FileName As String)
        If IO.File.Exists(FileName) Then IO.File.Delete(FileName)
    End Sub

End Module
