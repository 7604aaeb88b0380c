' Module-level settings shared by all code in the namespace: one input path and one output name
' per face, plus ImageMagick output format, compression and file extension.
Imports ImageMagick

Namespace Configuration
Module Options
    ''' <summary>
    ''' String fields stay Nothing until assigned elsewhere.
    ''' </summary>
    Public FrontFacePath As String
    Public LeftFacePath As String
    Public BackFacePath As String
    Public DownFacePath As String
    Public RightFacePath As String
    Public UpFacePath As String
    ''' <summary>
    ''' Nothing here ties this format to OutputExtension.
    ''' </summary>
    Public OutputFormat As MagickFormat
    Public Compression As CompressionMethod
    Public OutputExtension As String
    Public FrontOutputName As String
    Public LeftOutputName As String
    Public BackOutputName As String
    Public DownOutputName As String
    Public RightOutputName As String
    Public UpOutputName As String
End Module
End Namespace
