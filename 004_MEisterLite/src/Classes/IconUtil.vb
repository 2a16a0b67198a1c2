' Maps file names to a small set of document types and builds icon image lists for them.
' GetFileType turns a path's extension into a FileTypeEnum value. GetIconByFiletype gets the
' associated icon for a type by writing an empty placeholder file with that extension under the
' roaming application data folder, then deleting it. GenerateImageList collects one icon per enum
' value, so a type's numeric value doubles as its image index. GetTempFileName and AppendPath
' build the placeholder location, while ClearTempFolder empties a separately configured temporary
' directory.
Option Explicit On
Option Strict On

Imports AldaDex.Common.Base

Namespace Classes
    Public Class IconUtil
        ''' <summary>
        ''' Values run from 0 to 10 in declaration order; GenerateImageList adds icons in this same
        ''' order, so a new member needs a matching icon added at the same position.
        ''' </summary>
        Public Enum FileTypeEnum As Integer
            None
            Pdf
            Xls
            Xlsx
            Doc
            Docx
            Ppt
            Pptx
            Txt
            Csv
            Mdb
        End Enum

        Public Shared Function GetFileType(ByVal fileName As String) As FileTypeEnum
            Dim ext As String = System.IO.Path.GetExtension(fileName)

            ' A path that does not name an existing file is treated as having no extension, so it
            ' yields None even when the name ends in ".pdf".
            If Not System.IO.File.Exists(fileName) Then
                ext = String.Empty
            End If

            If Not ext.StartsWith(".") Then
                ext = "." & ext
            End If

            ' Lowercasing makes the match case-insensitive: an existing "Report.PDF" gives ".PDF",
            ' then ".pdf", then Pdf. An existing file with no extension gives "." and falls
            ' through to None.
            Dim lowerCasedExt As String = ext.ToLower()

            Select Case lowerCasedExt
                Case ".pdf"
                    Return FileTypeEnum.Pdf
                Case ".xls"
                    Return FileTypeEnum.Xls
                Case ".xlsx"
                    Return FileTypeEnum.Xlsx
                Case ".doc"
                    Return FileTypeEnum.Doc
                Case ".docx"
                    Return FileTypeEnum.Docx
                Case ".ppt"
                    Return FileTypeEnum.Ppt
                Case ".pptx"
                    Return FileTypeEnum.Pptx
                Case ".txt"
                    Return FileTypeEnum.Txt
                Case ".csv"
                    Return FileTypeEnum.Csv
                Case ".mdb"
                    Return FileTypeEnum.Mdb
            End Select

            Return FileTypeEnum.None
        End Function

        Public Shared Function GetIconByFiletype(ByVal fileType As FileTypeEnum, ByVal largeIcon As Boolean) As System.Drawing.Icon
            '' [NOTE]
            '' アイコン(拡張子に対応したもの)を取得するための一時ファイルを : %UserProfile%\AppData\Roaming(applicatopn data)に作成
            '' ※ AppDataフォルダ内に作成するとActivation Object Authorizer に認証されるため
            Dim ext As String = System.Enum.GetName(GetType(FileTypeEnum), fileType)

            ' The enum name becomes the extension, so Pdf yields ".Pdf" and None yields ".None";
            ' Windows file associations ignore case.
            If Not ext.StartsWith(".") Then
                ext = "." & ext
            End If

            ' The associated-icon lookup needs a real file, so an empty placeholder with the
            ' extension is written first and removed once the icon has been read.
            Dim dummyFileName As String = GetTempFileName(ext)

            Console.WriteLine("# dummyFileName: {0}", dummyFileName)

            Dim icon As System.Drawing.Icon = Nothing

            If largeIcon Then
                icon = API.ExtractAssociatedIcon(dummyFileName, 0)
            Else
                icon = API.ExtractAssociatedIcon(dummyFileName, 0)
            End If

            ' Deletion comes only after extraction; the existence check skips the delete if the
            ' file is already gone.
            If System.IO.File.Exists(dummyFileName) Then
                System.IO.File.Delete(dummyFileName)
            End If

            Return icon
        End Function

        Private Shared Function GetTempFileName(ByVal ext As String) As String
            Dim currentPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

            ' Each call nests one level under the previous result, giving
            ' ApplicationData\AldaDex\MEister\LE\Temp and creating any missing folder along the
            ' way.
            AppendPath(currentPath, "AldaDex")
            AppendPath(currentPath, "MEister")
            AppendPath(currentPath, "LE")
            AppendPath(currentPath, "Temp")

            ' A new GUID name keeps repeated or concurrent calls from clashing on the same
            ' placeholder.
            Dim fileName As String = System.IO.Path.Combine(currentPath, Guid.NewGuid().ToString & ext)

            ' Writing an empty string creates a zero-length file.
            Using sw As New System.IO.StreamWriter(fileName)
                sw.Write("")
                sw.Close()
            End Using

            Return fileName
        End Function


        Public Shared Sub ClearTempFolder()
            Dim currentPath As String = GlobalDefinitions.Properties.TemporaryDirectory

            If Not System.IO.Directory.Exists(currentPath) Then
                Return
            End If

            Dim di As New System.IO.DirectoryInfo(currentPath)
            Dim files As System.IO.FileInfo() = di.GetFiles()

            ' The Try wraps the whole loop, so the first file that cannot be deleted stops the
            ' remaining files from being tried; only top-level files are removed, subfolders stay.
            Try
                For Each file As System.IO.FileInfo In files
                    file.Delete()
                Next
            Catch ex As Exception
                Console.WriteLine("//---- Error ------------------------------")
                Console.WriteLine("Classes.IconUtil.ClearTempFolder()")
                Console.WriteLine(ex.Message)
                Console.WriteLine("------------------------------ Error ----//")
            End Try
        End Sub

        ''' <summary>
        ''' ByRef lets callers extend the path step by step; CreateDirectory runs only for a folder
        ''' that is missing.
        ''' </summary>
        Private Shared Sub AppendPath(ByRef currentPath As String, ByVal folderName As String)
            currentPath = System.IO.Path.Combine(currentPath, folderName)
            If Not System.IO.Directory.Exists(currentPath) Then
                System.IO.Directory.CreateDirectory(currentPath)
            End If
        End Sub

        Public Shared Function GenerateImageList(ByVal largeIcon As Boolean) As System.Windows.Forms.ImageList
            Dim imageList As New System.Windows.Forms.ImageList()

            imageList.Images.Clear()

            ' Size and colour depth are set before any icon is added.
            If largeIcon Then
                imageList.ImageSize = New System.Drawing.Size(32, 32)
            Else
                imageList.ImageSize = New System.Drawing.Size(16, 16)
            End If

            imageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit

            ' The None icon goes first so it sits at index 0 for unrecognised files; for example
            ' Xlsx has value 3 and lands at index 3.
            Dim iconDummy As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.None, largeIcon)

            Dim iconPdf As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Pdf, largeIcon)
            Dim iconXls As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Xls, largeIcon)
            Dim iconXlsx As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Xlsx, largeIcon)
            Dim iconDoc As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Doc, largeIcon)
            Dim iconDocx As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Docx, largeIcon)
            Dim iconPpt As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Ppt, largeIcon)
            Dim iconPptx As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Pptx, largeIcon)
            Dim iconTxt As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Txt, largeIcon)
            Dim iconCsv As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Csv, largeIcon)
            Dim iconMdb As System.Drawing.Icon = GetIconByFiletype(FileTypeEnum.Mdb, largeIcon)

            ' This adding order must stay in step with FileTypeEnum.
            imageList.Images.Add(iconDummy)
            imageList.Images.Add(iconPdf)
            imageList.Images.Add(iconXls)
            imageList.Images.Add(iconXlsx)
            imageList.Images.Add(iconDoc)
            imageList.Images.Add(iconDocx)
            imageList.Images.Add(iconPpt)
            imageList.Images.Add(iconPptx)
            imageList.Images.Add(iconTxt)
            imageList.Images.Add(iconCsv)
            imageList.Images.Add(iconMdb)

            Return imageList
        End Function
    End Class
End Namespace
