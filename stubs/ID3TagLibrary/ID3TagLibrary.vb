' Stand-in for ID3TagLibrary: only the members ezFiler uses (MP3File.New(path),
' MP3File.Tag2 and its Artwork(n)), with the tag reading done by TagLibSharp.

Imports System
Imports System.Drawing
Imports System.IO

Namespace ID3TagLibrary

    ''' <summary>An MP3 file whose tag is read when it is opened.</summary>
    Public Class MP3File

        Private ReadOnly _tag2 As ID3v2Tag

        ''' <summary>Reads the tag of the file at <paramref name="path"/>.</summary>
        Public Sub New(ByVal path As String)
            Dim pictures As TagLib.IPicture()
            Using f As TagLib.File = TagLib.File.Create(path)
                pictures = f.Tag.Pictures
            End Using
            _tag2 = New ID3v2Tag(If(pictures, New TagLib.IPicture() {}))
        End Sub

        ''' <summary>The file's tag.</summary>
        Public ReadOnly Property Tag2 As ID3v2Tag
            Get
                Return _tag2
            End Get
        End Property

    End Class

    ''' <summary>The pictures embedded in an MP3 file's tag.</summary>
    Public Class ID3v2Tag

        Private ReadOnly _pictures As TagLib.IPicture()

        Friend Sub New(ByVal pictures As TagLib.IPicture())
            _pictures = pictures
        End Sub

        ''' <summary>
        ''' The n-th picture (1-based) embedded in the tag, or Nothing when there is none
        ''' (or its data is not an image). The Image is a copy that needs no open stream.
        ''' </summary>
        Public Function Artwork(ByVal n As Integer) As Image
            If n < 1 OrElse n > _pictures.Length Then Return Nothing
            Dim pic As TagLib.IPicture = _pictures(n - 1)
            If pic Is Nothing OrElse pic.Data Is Nothing OrElse pic.Data.Count = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(pic.Data.Data)
                    Using img As Image = Image.FromStream(ms)
                        Return New Bitmap(img)
                    End Using
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
