''' <summary>
''' Keeps a most-recent-first list of file names, capped at a maximum count, and saves it to disk
''' with BinaryFormatter. AddFile moves or inserts a name at the front. StockeInBinFile appends a
''' new snapshot to the file on each save, and Initialise reads snapshots in order until
''' deserialization fails, so the last one saved wins. ListeBinder limits deserialization to the
''' structure, string list, string array and string types.
''' </summary>
Public Class Cls_RememberOpenFile

    <Serializable()> _
    Public Structure ListeFichiersOuverts
        Dim nMaxFiles As Short
        Dim nbFiles As Short
        Dim NomFichier As List(Of String)

    End Structure
    Public MaListe As ListeFichiersOuverts

    ''' <summary>
    ''' Any name that Type.GetType cannot resolve gives Nothing, which matches no allowed type, so
    ''' it is rejected too.
    ''' </summary>
    Private Class ListeBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
            If t Is GetType(ListeFichiersOuverts) OrElse t Is GetType(List(Of String)) OrElse t Is GetType(String()) OrElse t Is GetType(String) Then
                Return t
            End If
            Throw New System.Runtime.Serialization.SerializationException("Type non autorisé : " & typeName)
        End Function
    End Class

    Sub New(ByVal nMaxFiles As Short)
        MaListe.nbFiles = 0
        MaListe.nMaxFiles = nMaxFiles
        MaListe.NomFichier = New List(Of String)

    End Sub

    ''' <summary>
    ''' With a cap of 3, adding d to [a,b,c] gives [d,a,b,c] and then drops c. Re-adding b gives
    ''' [b,a,c] with no trim. nbFiles is not updated here.
    ''' </summary>
    Sub AddFile(ByVal NomFichier As String)
        If MaListe.NomFichier.Contains(NomFichier) Then
            MaListe.NomFichier.Remove(NomFichier)
            MaListe.NomFichier.Insert(0, NomFichier)
        Else
            MaListe.NomFichier.Insert(0, NomFichier)
            If MaListe.NomFichier.Count > MaListe.nMaxFiles Then
                MaListe.NomFichier.RemoveAt(MaListe.NomFichier.Count - 1)
            End If
        End If
    End Sub

    Sub Initialise(ByVal NomBinFile As String)
        Dim objFmt As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        objFmt.Binder = New ListeBinder
        Dim objFS As IO.FileStream
        ' A loaded record replaces the whole structure, nbFiles and nMaxFiles included, so -1
        ' remains only if no record is read.
        MaListe.nbFiles = -1
        If IO.File.Exists(NomBinFile) = True Then
            Try
                objFS = New IO.FileStream(NomBinFile, IO.FileMode.Open)

                ' Ends at the first failure, normally the end of the stream.
                Do
                    Try

                        MaListe = DirectCast(objFmt.Deserialize(objFS), ListeFichiersOuverts)
                    Catch
                        Exit Do

                    End Try
                Loop
                objFS.Close()

            Catch
                MessageBox.Show("Erreur Lecture Fichier " & NomBinFile)
            Finally
                FileClose(11)
            End Try
        End If
        ' Trims to the loaded cap, which may differ from the constructor's value.
        Do While MaListe.NomFichier.Count > MaListe.nMaxFiles
            MaListe.NomFichier.RemoveAt(MaListe.NomFichier.Count - 1)
        Loop

    End Sub
    Sub StockeInBinFile(ByVal NomBinFile As String)
        Dim objFmt As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim objFS As IO.FileStream
        Try
            If Not IO.File.Exists(NomBinFile) Then
                objFS = New IO.FileStream(NomBinFile, IO.FileMode.Create)
            Else
                ' Append keeps the earlier snapshots, so the file grows with each save.
                objFS = New IO.FileStream(NomBinFile, IO.FileMode.Append)
            End If

            objFmt.Serialize(objFS, MaListe)
            objFS.Close()
        Catch
            MessageBox.Show("Erreur Ecriture Fichier " & NomBinFile)
        Finally
            FileClose(11)
        End Try

    End Sub


End Class
