Imports ImageMagick

Namespace Configuration
''' <summary>
''' Module fields are shared application-wide; every string starts as Nothing until assigned.
''' </summary>
Module Options
    Public DirectoryPath As String
    Public FileNamePattern As String
    Public Prefix As String
    Public Suffix As String
    Public Separator As String
    Public Extension As String
    ''' <summary>
    ''' Both enums start at their zero value until set.
    ''' </summary>
    Public OutputFormat As MagickFormat
    Public Compression As CompressionMethod
    Public Label As String
    Public Title As String
    Public Description As String
    Public Comment As String
    Public Author As String
    Public Tag As String
    Public Keyword As String
End Module
End Namespace
