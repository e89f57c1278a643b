Imports System.IO
Imports PdfSharp.Fonts

''' <summary>
''' Serve a PDFsharp i caratteri TrueType della macchina: la sua ricerca dei caratteri passa da gdi32
''' di Windows e fuori da Windows fallisce. La famiglia richiesta va ai file che ne portano il nome
''' (es. "DejaVu Sans" -> DejaVuSans*.ttf), altrimenti a DejaVu Sans o al primo carattere trovato;
''' grassetto e corsivo scelgono la faccia del file (-Bold, -Italic/-Oblique), se manca si simulano.
''' </summary>
Public Class PdfFontResolver
    Implements IFontResolver

    Private ReadOnly files As New List(Of String)

    Public Sub New()
        For Each cartella In {Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts"}
            If cartella <> "" AndAlso Directory.Exists(cartella) Then files.AddRange(Directory.GetFiles(cartella, "*.ttf", SearchOption.AllDirectories))
        Next
    End Sub

    Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Dim trovate = Facce(familyName.Replace(" ", ""))
        If trovate.Count = 0 Then trovate = Facce("DejaVuSans")
        If trovate.Count = 0 Then trovate = Facce(Famiglia(files(0)))

        Dim stile As String = If(isBold, "Bold", "") & If(isItalic, "Italic", "")
        If trovate.ContainsKey(stile) Then Return New FontResolverInfo(trovate(stile))
        Return New FontResolverInfo(trovate(trovate.Keys.Min), isBold, isItalic)
    End Function

    Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
        Return File.ReadAllBytes(faceName)
    End Function

    ' Facce di una famiglia per stile: "" normale, "Bold", "Italic", "BoldItalic".
    Private Function Facce(ByVal nome As String) As Dictionary(Of String, String)
        Dim trovate As New Dictionary(Of String, String)
        For Each f In files
            If String.Equals(Famiglia(f), nome, StringComparison.OrdinalIgnoreCase) Then
                Dim nomeFile = Path.GetFileNameWithoutExtension(f)
                Dim stile = If(nomeFile.Contains("-"), nomeFile.Substring(nomeFile.IndexOf("-") + 1), "").Replace("Oblique", "Italic").Replace("Regular", "")
                If Not trovate.ContainsKey(stile) Then trovate(stile) = f
            End If
        Next
        Return trovate
    End Function

    Private Function Famiglia(ByVal file As String) As String
        Return Path.GetFileNameWithoutExtension(file).Split("-"c)(0)
    End Function

End Class
