Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class class_getimage
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler

    ''' <summary>
    ''' Picks a loader by the path's ending. The endings are compared ignoring case, so ".TGA" or
    ''' ".PSD" goes to its own loader as ".tga" or ".psd" does.
    ''' </summary>
    Public Function GetImage(ByVal path As String) As Bitmap
        ' This 10×10 bitmap is returned when loading fails. Errors go to ShowError and are never
        ' thrown to the caller.
        Dim bit As New Bitmap(10, 10)
        ' Everything not on this list of special endings is handed to Image.FromFile.
        If path.ToLower.EndsWith(".tga") = False And path.ToLower.EndsWith(".exe") = False And path.ToLower.EndsWith(".dll") = False And path.ToLower.EndsWith(".psd") = False And path.ToLower.EndsWith(".xml") = False And path.ToLower.EndsWith(".ocx") = False Then
            Try
                bit = Image.FromFile(path)
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        ElseIf path.ToLower.EndsWith(".tga") = True Then
            Try
                bit = ImageCodecTGA.TargaImage.LoadTargaImage(path) 'tga
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        ElseIf path.ToLower.EndsWith(".exe") = True Or path.ToLower.EndsWith(".dll") = True Or path.ToLower.EndsWith(".ocx") = True Then
            Dim entpacker As New class_IconEntpacker

            Try
                ' Program files and libraries give their shell icon, not pixel content, always at
                ' the large size.
                Using ico As Icon = entpacker.Extract(path, IconSize.Large)
                    bit = ico.ToBitmap
                End Using
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        ElseIf path.ToLower.EndsWith(".psd") = True Then
            Try
                Dim psdLoader As ImageCodecPSD.CPSD = New ImageCodecPSD.CPSD()
                psdLoader.Load(path)
                bit = Image.FromHbitmap(psdLoader.GetHBitmap())
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try

        ElseIf path.ToLower.EndsWith(".xml") = True Then
            Try
                Dim xmlreader As New class_xmlreader
                ' Only a file in the format written by class_xmlwriter can be read here.
                bit = xmlreader.ReadXML(path)

            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try

        End If
        Return bit

    End Function
End Class
''' <summary>
''' Gets the shell icon for a file through SHGetFileInfo.
''' </summary>
Public Class class_IconEntpacker

#Region "Declarations"
    ''' <summary>
    ''' The layout must match the native ANSI SHFILEINFO: fixed buffers of 260 and 80 characters.
    ''' </summary>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As Int32
        Public dwAttributes As Int32
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260), VBFixedString(260)> _
        Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80), VBFixedString(80)> _
        Public szTypeName As String
    End Structure

    ''' <summary>
    ''' This is the ANSI entry point, so the path is passed as ANSI text and must match the struct's
    ''' string marshalling.
    ''' </summary>
    Private Declare Function SHGetFileInfo Lib "shell32" _
        Alias "SHGetFileInfoA" (ByVal pszPath As String, ByVal _
    dwFileAttributes As Int32, ByRef psfi As SHFILEINFO, ByVal _
    cbFileInfo As Int32, ByVal uFlags As Int32) As Int32

    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

    Private Const SHGFI_ICON As Int32 = &H100
    Private Const SHGFI_SMALLICON As Int32 = &H1
    Private Const SHGFI_LARGEICON As Int32 = &H0
#End Region

    Public Function Extract(ByVal File As String, _
        ByVal Size As IconSize) As Icon

        Dim SIF As New SHFILEINFO
        ' One of the most important ones, we will tell the function to only get Icon
        Dim uFlags As Integer
        Select Case Size
            Case IconSize.Large
                ' SHGFI_LARGEICON is zero, so a large icon means SHGFI_ICON alone.
                uFlags = SHGFI_ICON Or SHGFI_LARGEICON
            Case Else
                uFlags = SHGFI_ICON Or SHGFI_SMALLICON
        End Select
        ' Type of file, will be used in flags SHGFI_USEFILEATTRIBUTES
        Dim FileAttr As Integer
        ' Attributes are ignored because SHGFI_USEFILEATTRIBUTES is not in uFlags, so the shell
        ' looks at the real file.
        FileAttr = 0

        ' How big is the struct? Need to know this
        Dim SizeOfSIF As Integer = Marshal.SizeOf(SIF)

        ' Let's call the function
        SHGetFileInfo(File, FileAttr, _
            SIF, SizeOfSIF, uFlags)

        ' And to conclude, Get the icon and return a copy that owns its handle, so the shell's
        ' handle can be destroyed here
        Dim ico As Icon = CType(Icon.FromHandle(SIF.hIcon).Clone(), Icon)
        DestroyIcon(SIF.hIcon)
        Return ico
    End Function

    ''' <summary>
    ''' Without a size, the small icon is returned.
    ''' </summary>
    Public Function Extract(ByVal File As String) As Icon
        Return Extract(File, IconSize.Small)
    End Function
End Class
