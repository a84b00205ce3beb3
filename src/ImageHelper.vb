' Shrinks images so their longer side equals a target size, and gives the image folders and
' thumbnail sizes one place to be read and written. LoadResizedBitmap opens a file and passes it
' to ResizeBitmap. Every folder getter builds on GetSettingsFolder, so a path saved by
' SetSettingsFolder moves them all.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Friend NotInheritable Class ImageHelper

    ''' <summary>
    ''' Divides both sides by the ratio of the longer side to cropSize, keeping the aspect: 800x600
    ''' with cropSize 200 gives ratio 4 and a 200x150 result. A cropSize of zero makes the target
    ''' 0x0, which Bitmap rejects.
    ''' </summary>
    Friend Shared Function ResizeBitmap(image As Bitmap, cropSize As Integer) As Bitmap
        Dim sourceratio As Single

        If image.Width >= image.Height Then
            sourceratio = image.Width / cropSize
        Else
            sourceratio = image.Height / cropSize
        End If

        ' CInt rounds halves to even, so the short side can be a pixel off exact proportion.
        Dim Result As Bitmap = New Bitmap(CInt(image.Width / sourceratio), CInt(image.Height / sourceratio))
        Result.SetResolution(72, 72)
        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(Result)
            ' Clearing to white first makes transparent source areas come out white.
            g.Clear(Drawing.Color.White)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(image, 0, 0, CInt(image.Width / sourceratio), CInt(image.Height / sourceratio))
        End Using
        Return Result
    End Function

    Friend Shared Function LoadResizedBitmap(imagefoto As String, cropSize As Integer) As Bitmap
        ' The returned bitmap is a new object, so disposing the source releases the file without
        ' affecting the result.
        Using source As New Bitmap(imagefoto)
            Return ResizeBitmap(source, cropSize)
        End Using
    End Function

    Friend Shared Function GetImageFormat(path As String) As ImageFormat
        Using img = Image.FromFile(path)
            Return img.RawFormat
        End Using
    End Function
    Friend Shared Function GetSettingsFolder() As String
        Dim impostazioni As DNSettings = SettingsProvider.GetSettings()
        Dim PathDefault As String = System.IO.Path.Combine(AppPaths.GetEffectiveDataPath(), "CopiaImmagini")
        ' When nothing is saved, this falls back to CopiaImmagini under the effective data path.
        Dim ret As String = impostazioni.getValue("PathCopiaImmagini", PathDefault, "unvsr")
        impostazioni = Nothing
        Return ret
    End Function

    Friend Shared Sub SetSettingsFolder(valore As String)
        Dim impostazioni As DNSettings = SettingsProvider.GetSettings()
        impostazioni.setValue("PathCopiaImmagini", valore, "unvsr")
        impostazioni = Nothing
    End Sub

    Friend Shared Function GetDataFolder() As String
        Return (System.IO.Path.Combine(GetSettingsFolder(), "FotoQuotidiane"))
    End Function
    Friend Shared Function GetBackupFolder() As String
        Return (System.IO.Path.Combine(GetSettingsFolder(), "FotoQuotidiane", "Backup"))
    End Function
    Friend Shared Function GetExportFolder() As String
        Return (System.IO.Path.Combine(GetSettingsFolder(), "FotoQuotidiane", "FotoProdotti"))
    End Function
    Public Shared Function GetAppFolder() As String
        ' With the default base, this gives ...\CopiaImmagini\CopiaImmagini.
        Return System.IO.Path.Combine(GetSettingsFolder(), "CopiaImmagini")
    End Function
    Public Shared Function GetAppSubfolder() As String
        Return System.IO.Path.Combine(GetSettingsFolder(), "CopiaImmagini", "Backup")
    End Function
    Friend Shared Function GetThumbnailWidth() As Integer
        Dim il As Integer = 150
        ' Width uses key DimensionFotoThum with default 150, and height uses DimensionFotoPreview
        ' with default 50; each setter writes the same key its getter reads.
        Return ValueStore.LoadInt("DimensionFotoThum", il)
    End Function


    Friend Shared Sub SetThumbnailWidth(valore As Integer)

        ValueStore.SaveInt("DimensionFotoThum", valore)
    End Sub


    Friend Shared Function GetThumbnailHeight() As Integer
        Dim il As Integer = 50
        Return ValueStore.LoadInt("DimensionFotoPreview", il)
    End Function


    Friend Shared Sub SetThumbnailHeight(valore As Integer)
        ValueStore.SaveInt("DimensionFotoPreview", valore)
    End Sub

End Class
