' The project's own photos, each loaded from a PNG embedded from src/Resources.
Namespace My.Resources
    Module Resources
        ''' <summary>
        ''' Builds the manifest name as the prefix, a dot, the name and ".png", so "Wily" looks up
        ''' "WindowsApplication11.Wily.png"; the match is case-sensitive, and an unknown name gives
        ''' a null stream on which the Bitmap constructor throws.
        ''' </summary>
        Private Function Photo(name As String) As Bitmap
            Return New Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("WindowsApplication11." & name & ".png"))
        End Function

        ''' <summary>
        ''' These initializers all run in the module's shared constructor, so the first use of any
        ''' property decodes every photo, and one failing load makes each later access raise
        ''' TypeInitializationException.
        ''' </summary>
        ReadOnly Property Michael As Bitmap = Photo("Michael")
        ReadOnly Property Wily As Bitmap = Photo("Wily")
        ReadOnly Property Joshua As Bitmap = Photo("Joshua")
        ReadOnly Property Charles As Bitmap = Photo("Charles")
        ReadOnly Property TaeHoon As Bitmap = Photo("TaeHoon")
        ReadOnly Property Winton As Bitmap = Photo("Winton")
        ReadOnly Property DY As Bitmap = Photo("DY")
        ReadOnly Property EP As Bitmap = Photo("EP")
        ReadOnly Property Goh As Bitmap = Photo("Goh")
        ReadOnly Property Chong As Bitmap = Photo("Chong")
        ReadOnly Property EngYeow As Bitmap = Photo("EngYeow")
        ReadOnly Property Kageyama As Bitmap = Photo("Kageyama")
        ReadOnly Property Ito As Bitmap = Photo("Ito")
        ReadOnly Property Dewayne As Bitmap = Photo("Dewayne")
        ReadOnly Property chuck As Bitmap = Photo("chuck")
        ReadOnly Property Brian As Bitmap = Photo("Brian")
        ReadOnly Property Fujita As Bitmap = Photo("Fujita")
        ReadOnly Property WeeChiang As Bitmap = Photo("WeeChiang")
        ReadOnly Property Apple As Bitmap = Photo("Apple")
        ReadOnly Property Ronald As Bitmap = Photo("Ronald")
        ReadOnly Property Jasmine As Bitmap = Photo("Jasmine")
        ReadOnly Property Sungwon As Bitmap = Photo("Sungwon")
        ReadOnly Property Sophie As Bitmap = Photo("Sophie")
        ReadOnly Property Steven As Bitmap = Photo("Steven")
        ReadOnly Property Sonia As Bitmap = Photo("Sonia")
        ReadOnly Property Patrick As Bitmap = Photo("Patrick")
        ReadOnly Property Kevin As Bitmap = Photo("Kevin")
        ''' <summary>
        ''' This is the last of 28 properties; each holds one Bitmap for the life of the process and
        ''' returns the same instance to every caller.
        ''' </summary>
        ReadOnly Property Julia As Bitmap = Photo("Julia")
    End Module
End Namespace
