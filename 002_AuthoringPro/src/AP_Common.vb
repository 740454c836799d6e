' Shared helpers that read the assembly's own metadata, compare files byte by byte, show open-file
' dialogs that start in the active document's folders, and copy folder trees, optionally marking
' the copies read-only and reporting progress through WD_Common.Display_Management. The install
' location drives several members: InstallFolder, the nested Log class and both registry routines
' check the per-user application data folder before the all-users one. The copy routines keep
' static counters; the outermost call resets them and its recursive calls share them. The Val
' overloads send Char and Object input into a lenient String number parser. Check_FormatPosition
' and Get_strFormatPosition convert between position text such as "1,3-5" and FormatPosition
' lists.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports Microsoft.Office.Interop

''' <summary>
''' Every member is Shared, so no instances are needed; state lives only in the registry path field,
''' the copy routines' static locals and the nested logger's listener.
''' </summary>
Public Class AP_Common
    ''' <summary>
    ''' インストール情報を管理するレジストリの位置（パス）
    ''' </summary>
    Public Shared RegLocation As String = "SOFTWARE\torviVia\Authoring Pro"
    ''' <summary>
    ''' インストール情報を管理するレジストリ内のUIカルチャ (Key="Lang")
    ''' </summary>
    Public Const RegLang As String = "Lang"
    ''' <summary>
    ''' プログラムのバージョン番号を返す
    ''' </summary>
    ''' <returns>バージョン番号</returns>
    ''' <remarks></remarks>
    Public Shared Function Get_ProgramVersion() As String
        ' Major.Minor.Build only; the revision part is left out. The add-in's own assembly, as for the
        ' company and product names: My.Application.Info reads a managed host program's assembly.
        Dim Version As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        Return String.Concat(New String() {Version.Major.ToString, ".", Version.Minor.ToString, ".", Version.Build.ToString})
    End Function
    ''' <summary>
    ''' プログラムの会社名
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Get_CompanyName() As String
        ' GetCustomAttribute returns Nothing when the executing assembly has no AssemblyCompany
        ' attribute, so the next line needs that attribute to be present.
        Dim attribute As System.Reflection.AssemblyCompanyAttribute = _
                            System.Attribute.GetCustomAttribute(
                                System.Reflection.Assembly.GetExecutingAssembly(),
                                GetType(System.Reflection.AssemblyCompanyAttribute))
        Return attribute.Company
    End Function
    ''' <summary>
    ''' プログラムの製品名
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Get_ProductName() As String
        ' Same lookup for the AssemblyProduct attribute, with the same need for it to be present.
        Dim attribute As System.Reflection.AssemblyProductAttribute = _
                            System.Attribute.GetCustomAttribute(
                                System.Reflection.Assembly.GetExecutingAssembly(),
                                GetType(System.Reflection.AssemblyProductAttribute))
        Return attribute.Product
    End Function
    ''' <summary>
    ''' 引数で受け取ったファイルパスが存在するか調べ、結果を返す
    ''' </summary>
    ''' <param name="file1">ファイルパス1</param>
    ''' <param name="file2">ファイルパス2</param>
    ''' <returns>True: 両ファイルが一致, False: 両ファイルが不一致</returns>
    ''' <remarks></remarks>
    Public Shared Function FileCompare(ByVal file1 As String, ByVal file2 As String) As Boolean
        '同じパスを指定しているとき
        If file1 = file2 Then
            ' Identical path strings count as equal without opening anything; two different
            ' spellings of the same file still go on to the byte comparison.
            Return True
        End If

        ' Declared outside the Try so the Finally block can close whichever stream did open if the
        ' second constructor throws, for example on a missing file; that exception still reaches
        ' the caller.
        Dim fs1 As System.IO.FileStream = Nothing
        Dim fs2 As System.IO.FileStream = Nothing
        Try
        'ファイルを開く
        fs1 = New System.IO.FileStream(file1, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        fs2 = New System.IO.FileStream(file2, System.IO.FileMode.Open, System.IO.FileAccess.Read)

        'ファイルサイズが違えば、異なると判断する
        If fs1.Length <> fs2.Length Then
            ' Different lengths settle the result without reading any content.
            fs1.Close()
            fs2.Close()
            Return False
        End If

        '1バイトずつ読み込んで比較する
        Dim b1 As Integer
        Dim b2 As Integer
        ' Reads both streams in step and stops at the first differing byte, or when both return -1
        ' at end of file; the equal lengths make both ends arrive together.
        Do
            b1 = fs1.ReadByte()
            b2 = fs2.ReadByte()
        Loop While b1 = b2 And b1 <> -1

        fs1.Close()
        fs2.Close()

        ' After equal content both values are -1, so the difference is zero; at a mismatch they
        ' differ, giving False.
        Return (b1 - b2) = 0
        Finally
            ' Runs on every exit, including after the explicit closes above; closing a FileStream
            ' that is already closed has no further effect.
            If fs1 IsNot Nothing Then fs1.Close()
            If fs2 IsNot Nothing Then fs2.Close()
        End Try
    End Function
    ''' <summary>
    ''' ファイル選択ダイアログを開き、選択されたファイルパスを返す
    ''' </summary>
    ''' <returns>選択されたファイルパス</returns>
    ''' <remarks></remarks>
    Public Shared Function Get_OpenDocFileDialogName(Optional ByVal Title As String = "") As String
        ' Single-selection dialog that returns the chosen path, or Nothing on cancel; the list
        ' variant returns an empty list and the template variant an empty string instead.
        Dim opf As New Windows.Forms.OpenFileDialog

        ' Starts in the folder of the active document reached through WD_Common.wdApp; the filter
        ' and the default title come from resource strings.
        opf.InitialDirectory = WD_Common.wdApp.ActiveDocument.Path
        opf.Filter = My.Resources.AP_Message.String14
        ' An empty Title, which is the default, selects the resource title; any other text
        ' replaces it.
        If Title = "" Then
            opf.Title = My.Resources.AP_Message.String15
        Else
            opf.Title = Title
        End If
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' browsing does not change how relative paths resolve elsewhere.
        opf.RestoreDirectory = True
        opf.Multiselect = False

        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return opf.FileName
        End If
        ' Cancel returns Nothing, so callers must check the result before using it as a path.
        Return Nothing
    End Function
    ''' <summary>
    ''' ファイル選択ダイアログを開き、選択されたファイルパスリストを返す
    ''' </summary>
    ''' <returns>選択されたファイルパスリスト</returns>
    ''' <remarks></remarks>
    Public Shared Function Get_OpenDocFileDialogNames(Optional ByVal Title As String = "") As List(Of String)
        ' Starts empty, so a cancelled dialog returns a list with no items rather than Nothing.
        Dim strList As New List(Of String)
        Dim opf As New Windows.Forms.OpenFileDialog

        opf.InitialDirectory = WD_Common.wdApp.ActiveDocument.Path
        opf.Filter = My.Resources.AP_Message.String14
        If Title = "" Then
            opf.Title = My.Resources.AP_Message.String15
        Else
            opf.Title = Title
        End If
        opf.RestoreDirectory = True
        ' Several files may be chosen, and FileNames below holds every one of them.
        opf.Multiselect = True

        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            strList = opf.FileNames.ToList
        End If
        Return strList
    End Function
    ''' <summary>
    ''' アクティブ文書のディレクトリを初期値としたファイル選択ダイアログを開き、選択されたファイルパスを返す
    ''' </summary>
    ''' <returns>選択されたファイルパス</returns>
    ''' <remarks></remarks>
    Public Shared Function Get_OpenTemplateFileDialogName(Optional ByVal Title As String = "") As String
        Dim opf As New Windows.Forms.OpenFileDialog

        ' Starts in the folder of the template attached to the active document and uses the
        ' template filter and title resources.
        opf.InitialDirectory = WD_Common.wdApp.ActiveDocument.AttachedTemplate.Path
        opf.Filter = My.Resources.AP_Message.String16
        If Title = "" Then
            opf.Title = My.Resources.AP_Message.String17
        Else
            opf.Title = Title
        End If
        opf.RestoreDirectory = True
        opf.Multiselect = False

        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return opf.FileName
        End If
        ' Cancel yields an empty string here.
        Return ""
    End Function
    ''' <summary>
    ''' フォルダをコピーする（フォルダ内のファイルをコピー）
    ''' </summary>
    ''' <param name="stSourcePath">コピー元のフォルダパス</param>
    ''' <param name="stDestPath">コピー先のフォルダパス</param>
    ''' <remarks></remarks>
    Public Shared Sub CopyDirectory(ByVal stSourcePath As String, ByVal stDestPath As String, ByVal ShowProgress As Boolean)
        ' Convenience overload that starts as the outermost call and never overwrites existing
        ' files, except inside destination folders it has to create.
        CopyDirectory(stSourcePath, stDestPath, False, ShowProgress)
    End Sub
    ''' <summary>
    ''' フォルダをコピーする（フォルダ内のファイルをコピー）
    ''' </summary>
    ''' <param name="stSourcePath">コピー元のフォルダパス</param>
    ''' <param name="stDestPath">コピー先のフォルダパス</param>
    ''' <param name="bOverwrite">既存ファイルを上書きする場合True</param>
    ''' <remarks></remarks>
    Shared Sub CopyDirectory(ByVal stSourcePath As String, ByVal stDestPath As String, ByVal bOverwrite As Boolean, ByVal ShowProgress As Boolean, Optional ByVal Recurrent As Boolean = False)
        ' Static locals keep one value across all calls of this method, so the recursive calls
        ' share the running count; they are not per-call state.
        Static DirFileSum As Integer = 0
        Static DirFileCount As Integer = 0
        If Not Recurrent Then
            ' Only the outermost call, with Recurrent False, counts every file in the whole tree
            ' and resets the counter; nested calls pass True so the totals survive the recursion.
            DirFileSum = System.IO.Directory.GetFiles(stSourcePath, "*", System.IO.SearchOption.AllDirectories).Length
            DirFileCount = 0
        End If
        If System.IO.Directory.Exists(stDestPath) = False Then
            '移動先フォルダがなければ作成
            System.IO.Directory.CreateDirectory(stDestPath)
            ' The new folder takes the source folder's attributes, such as Hidden.
            System.IO.File.SetAttributes(stDestPath, System.IO.File.GetAttributes(stSourcePath))
            ' A newly created folder holds no files, so overwriting loses nothing; the True value
            ' is also passed down to every subfolder, which are new as well.
            bOverwrite = True   '新しくコピー先を作成した場合は上書きは必ず行われるため、
        End If

        ' The two loops differ only in how existing targets are treated; both count each file for
        ' progress when ShowProgress is True.
        If bOverwrite = True Then
            'ファイルのコピー // 既に移動先に同名のファイルがあったとしても、上書き（Trueで上書き）
            For Each stCurrentFile As String In System.IO.Directory.GetFiles(stSourcePath)
                Dim sDestFile As String = System.IO.Path.Combine(stDestPath, System.IO.Path.GetFileName(stCurrentFile))
                ' True lets File.Copy replace an existing file; unlike CopyDirectoryAndReadOnly,
                ' no attribute reset happens before the copy.
                System.IO.File.Copy(stCurrentFile, sDestFile, True)
                If ShowProgress Then
                    DirFileCount += 1
                    ' Percentage of all files in the tree: with 3 of 8 copied, 3/8 = 0.375, times
                    ' 100 is 37.5, and CInt rounds half to even, giving 38.
                    WD_Common.Display_Management.ShowProgress(CInt(CSng(DirFileCount / DirFileSum) * 100))
                End If
            Next
        Else
            'ファイルのコピー // 既に移動先に同名のファイルがあったとき、無視（上書きしない）
            For Each stCurrentFile As String In System.IO.Directory.GetFiles(stSourcePath)
                Dim sDestFile As String = System.IO.Path.Combine(stDestPath, System.IO.Path.GetFileName(stCurrentFile))
                ' In this branch an existing destination file is left untouched.
                If System.IO.File.Exists(sDestFile) = False Then
                    System.IO.File.Copy(stCurrentFile, sDestFile, False)
                End If
                ' Skipped files are still counted, so the percentage reaches 100 when the walk
                ' ends.
                If ShowProgress Then
                    DirFileCount += 1
                    WD_Common.Display_Management.ShowProgress(CInt(CSng(DirFileCount / DirFileSum) * 100))
                End If
            Next
        End If

        ''再帰的に下位ディレクトリを処理
        For Each stCurrentDir As String In System.IO.Directory.GetDirectories(stSourcePath)
            ' Each subfolder maps to the folder of the same name under the destination; Recurrent
            ' True keeps the shared counters running.
            Dim stDestDir As String = System.IO.Path.Combine(stDestPath, System.IO.Path.GetFileName(stCurrentDir))
            CopyDirectory(stCurrentDir, stDestDir, bOverwrite, ShowProgress, True)
        Next

        ' Only the outermost call refreshes the progress display, once the whole tree is done.
        If Not Recurrent Then
            If ShowProgress Then
                WD_Common.Display_Management.RefreshProgress()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 読み取り専用属性を維持しつつフォルダをコピーする（フォルダ内のファイルをコピー）
    ''' </summary>
    ''' <param name="stSourcePath">コピー元のフォルダパス</param>
    ''' <param name="stDestPath">コピー先のフォルダパス</param>
    ''' <param name="bOverwrite">既存ファイルを上書きする場合True</param>
    ''' <remarks></remarks>
    Shared Sub CopyDirectoryAndReadOnly(ByVal stSourcePath As String, ByVal stDestPath As String, ByVal bOverwrite As Boolean, ByVal ShowProgress As Boolean, Optional ByVal Recurrent As Boolean = False)
        ' Same scheme as CopyDirectory, with statics shared by the recursion and reset by the
        ' outermost call; these counters are separate from CopyDirectory's.
        Static DirFileSum As Integer = 0
        Static DirFileCount As Integer = 0
        If Not Recurrent Then
            DirFileSum = System.IO.Directory.GetFiles(stSourcePath, "*", System.IO.SearchOption.AllDirectories).Length
            DirFileCount = 0
        End If
        If System.IO.Directory.Exists(stDestPath) = False Then
            '移動先フォルダがなければ作成
            System.IO.Directory.CreateDirectory(stDestPath)
            ' A newly created folder gets the source folder's attributes plus ReadOnly.
            System.IO.File.SetAttributes(stDestPath, System.IO.File.GetAttributes(stSourcePath) Or System.IO.FileAttributes.ReadOnly)
            bOverwrite = True   '新しくコピー先を作成した場合は上書きは必ず行われるため、
        End If

        ' Overwrite branch: an existing target loses its read-only marking for the copy and gets
        ' it back afterwards.
        If bOverwrite = True Then
            'ファイルのコピー // 既に移動先に同名のファイルがあったとしても、上書き（Trueで上書き）
            For Each stCurrentFile As String In System.IO.Directory.GetFiles(stSourcePath)
                Dim sDestFile As String = System.IO.Path.Combine(stDestPath, System.IO.Path.GetFileName(stCurrentFile))
                Dim DestFileAttribute As System.IO.FileAttributes
                ' An existing target may still be read-only from an earlier copy; its attributes
                ' are saved and cleared so File.Copy can replace it.
                If System.IO.File.Exists(sDestFile) = True Then
                    '宛先ファイルが存在する場合、通常状態に変更
                    DestFileAttribute = System.IO.File.GetAttributes(sDestFile)
                    System.IO.File.SetAttributes(sDestFile, IO.FileAttributes.Normal)
                End If
                Try
                    System.IO.File.Copy(stCurrentFile, sDestFile, True)
                Catch ex As Exception
                    '失敗したら属性を元に戻す
                    If System.IO.File.Exists(sDestFile) = True Then
                        ' On failure the saved attributes go back on the target before the
                        ' exception is rethrown, so an existing file keeps its read-only marking.
                        System.IO.File.SetAttributes(sDestFile, DestFileAttribute)
                    End If
                    Throw
                End Try
                ' Each copied file ends up with the source file's attributes plus ReadOnly.
                System.IO.File.SetAttributes(sDestFile, System.IO.File.GetAttributes(stCurrentFile) Or IO.FileAttributes.ReadOnly)
                If ShowProgress Then
                    DirFileCount += 1
                    WD_Common.Display_Management.ShowProgress(CInt(CSng(DirFileCount / DirFileSum) * 100))
                End If
            Next
        Else
            'ファイルのコピー // 既に移動先に同名のファイルがあったとき、無視（上書きしない）
            For Each stCurrentFile As String In System.IO.Directory.GetFiles(stSourcePath)
                Dim sDestFile As String = System.IO.Path.Combine(stDestPath, System.IO.Path.GetFileName(stCurrentFile))
                If System.IO.File.Exists(sDestFile) = False Then
                    System.IO.File.Copy(stCurrentFile, sDestFile, False)
                    ' Only files copied now are marked read-only; files already there keep their
                    ' attributes.
                    System.IO.File.SetAttributes(sDestFile, System.IO.File.GetAttributes(stCurrentFile) Or IO.FileAttributes.ReadOnly)
                End If
                ' Skipped files still count toward the percentage.
                If ShowProgress Then
                    DirFileCount += 1
                    WD_Common.Display_Management.ShowProgress(CInt(CSng(DirFileCount / DirFileSum) * 100))
                End If
            Next
        End If

        ''再帰的に下位ディレクトリを処理
        For Each stCurrentDir As String In System.IO.Directory.GetDirectories(stSourcePath)
            Dim stDestDir As String = System.IO.Path.Combine(stDestPath, System.IO.Path.GetFileName(stCurrentDir))
            ' Recurses with Recurrent True; bOverwrite may have been forced to True above when
            ' this folder was created.
            CopyDirectoryAndReadOnly(stCurrentDir, stDestDir, bOverwrite, ShowProgress, True)
        Next

        If Not Recurrent Then
            If ShowProgress Then
                WD_Common.Display_Management.RefreshProgress()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 読み取り専用属性を維持しつつファイルをコピーする
    ''' </summary>
    ''' <param name="SourceFile">コピー元のファイルパス</param>
    ''' <param name="DestFile">コピー先のファイルパス</param>
    ''' <remarks></remarks>
    Shared Sub CopyFileAndReadOnly(ByVal SourceFile As String, ByVal DestFile As String)
        ' Single-file form of the overwrite branch in CopyDirectoryAndReadOnly: save and clear the
        ' target's attributes, copy with overwrite, restore them on failure, then mark the result
        ' read-only.
        Dim DestFileAttribute As System.IO.FileAttributes
        If System.IO.File.Exists(DestFile) = True Then
            '宛先ファイルが存在する場合、通常状態に変更
            DestFileAttribute = System.IO.File.GetAttributes(DestFile)
            System.IO.File.SetAttributes(DestFile, IO.FileAttributes.Normal)
        End If
        Try
            System.IO.File.Copy(SourceFile, DestFile, True)
        Catch ex As Exception
            '失敗したら属性を元に戻す
            If System.IO.File.Exists(DestFile) = True Then
                System.IO.File.SetAttributes(DestFile, DestFileAttribute)
            End If
            Throw
        End Try
        ' The copy takes the source's attributes with ReadOnly added.
        System.IO.File.SetAttributes(DestFile, System.IO.File.GetAttributes(SourceFile) Or IO.FileAttributes.ReadOnly)
    End Sub
    ''' <summary>
    ''' インストールフォルダパスを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function InstallFolder() As String
        ' The per-user application data install wins when both exist; the returned path ends with
        ' a backslash, so callers such as Log append file names directly.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\torviVia\Authoring Pro\Authoring Pro.dll") Then
            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\torviVia\Authoring Pro\"
        Else
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\torviVia\Authoring Pro\Authoring Pro.dll") Then
                Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\torviVia\Authoring Pro\"
            Else
                ' Neither location holds the DLL, so there is no install folder to return.
                Throw New Exception(My.Resources.AP_ErrorMessage.String12) 'Installフォルダが見付からない。
            End If
        End If
    End Function

    ''' <summary>
    ''' 数値（丸め誤差を少なくする演算を加えて）を丸める
    ''' </summary>
    ''' <param name="sValue">数値</param>
    ''' <param name="iDigits">桁数</param>
    ''' <returns>数値</returns>
    ''' <remarks></remarks>
    Public Shared Function ToHalfAdjust(ByVal sValue As Single, ByVal iDigits As Integer) As Single
        ' Scale factor for the wanted number of decimal places, such as 100 for two; a negative
        ' iDigits rounds to tens, hundreds and so on.
        Dim iMethod As Double = Math.Pow(10, iDigits)
        ' Rounds half away from zero. For 1.25 with one digit, 12.5 + 0.5 = 13 and Floor gives 13,
        ' so the result is 1.3. For -1.25, -12.5 - 0.5 = -13 and Ceiling keeps -13, so the result
        ' is -1.3. Zero takes the second branch and stays zero.
        If (sValue > 0) Then
            Return Math.Floor(sValue * iMethod + 0.5) / iMethod
        Else
            Return Math.Ceiling(sValue * iMethod - 0.5) / iMethod
        End If
    End Function
    ''' <summary>
    ''' 文字列 stTarget として表される数値を解釈し、対応する倍精度数値として返す。先頭の空白は無視される。
    ''' </summary>
    ''' <param name="stTarget">数値を表す文字列。</param>
    ''' <returns>stTargetの先頭部分を表す数値。変換できない場合は 0。</returns>
    ''' <remarks>先頭と末尾の空白文字を読み飛ばす。符号があれば読み取る。数字字を連続して読み取る。
    ''' 小数点を見つけたら小数部として数字を連続して読み取る。符号なしの指数部(e、ドル記号、またはE)があれば連続して読み取る。
    ''' </remarks>
    Public Overloads Shared Function Val(ByVal stTarget As String) As Double
        ' Lenient parse of the leading numeric part: Nothing, blank text or text without digits
        ' gives 0, and parsing stops quietly at the first character that cannot continue the
        ' number.
        If stTarget Is Nothing Then Return 0

        Dim bDecimal As Boolean
        Dim bMinus As Boolean
        Dim bExp As Boolean
        Dim dbRet As Double
        Dim intPowerOfTen As Integer
        Dim intDigits As Integer
        Dim intDecimalDigits As Integer
        Dim bExpMinus As Boolean         '↓ 指数部
        Dim bExpSign As Boolean
        Dim dblWork As Double

        ' 空白が終わる部分まで読み飛ばす
        Dim strTarget_Length As Integer = stTarget.Length
        Dim i As Integer
        ' Whitespace here means space, ideographic space, tab, CR and LF; i is left at the first
        ' other character.
        For i = 0 To strTarget_Length - 1
            Select Case stTarget.Chars(i)
                Case " "c, "　", ChrW(&H9), ChrW(&HD), ChrW(&HA) : Continue For ' for i
                Case Else : Exit For
            End Select
        Next

        ' Empty or all-whitespace input gives 0.
        If i >= strTarget_Length Then
            ' 読めなかった
            Return 0
        End If

        ' 符号があれば読み取る
        Select Case stTarget.Chars(i)
            Case "-"c
                bMinus = True
                i += 1
            Case "+"c
                i += 1
            ' A leading comma is not consumed, so the scan below stops on it at once and the
            ' result is 0.
            Case ","c
            Case Else
                ' 符号は見つかっていない
        End Select

        While i < strTarget_Length
            Dim cTarget As Char = stTarget.Chars(i)
            Select Case cTarget
                ' Whitespace between digits is skipped, so "1 234" reads as 1234.
                Case " "c, "　", ChrW(&H9), ChrW(&HD), ChrW(&HA) : i += 1 : Continue While
                Case "0"c
                    ' 桁数と実際の数値をちゃんと記録するかどうか @2004/10/25
                    i += 1
                    ' Zeros before the first non-zero digit of the integer part are dropped and
                    ' not counted, so "007" reads as 7; after the decimal point every zero counts.
                    ' For "0.05", the leading 0 is dropped, the point sets intDecimalDigits = 0,
                    ' then 0 and 5 give intDigits = 2 and dbRet = 5.
                    If intDigits <> 0 OrElse bDecimal = True Then
                        intDigits += 1
                        dbRet = dbRet * 10 + Double.Parse(cTarget.ToString)
                    End If
                Case "1"c To "9"c
                    i += 1
                    intDigits += 1
                    dbRet = dbRet * 10 + Double.Parse(cTarget.ToString)
                ' intDecimalDigits records how many digits precede the point; a second point ends
                ' the number, so "1.2.3" reads as 1.2.
                Case "."c
                    i += 1
                    If bDecimal Then
                        Exit While
                    Else
                        bDecimal = True
                        intDecimalDigits = intDigits
                    End If
                ' d and D are accepted as exponent markers, as well as e and E; the exponent is
                ' read separately below.
                Case "e"c, "E"c, "d"c, "D"c
                    bExp = True
                    i += 1
                    Exit While
                Case Else
                    Exit While
            End Select
        End While

        ' Number of digits after the point: for "0.05", 2 - 0 = 2.
        If bDecimal Then intPowerOfTen = intDigits - intDecimalDigits

        ' The exponent accepts digits, whitespace and one sign; the decimal shift is folded into
        ' it, so only one power of ten is applied.
        If bExp Then
            While i < strTarget_Length
                Select Case stTarget.Chars(i)
                    Case " "c, "　", ChrW(&H9), ChrW(&HD), ChrW(&HA) : i += 1 : Continue While
                    Case "0"c To "9"c
                        dblWork = dblWork * 10 + Double.Parse(stTarget.Chars(i).ToString)
                        i += 1
                    Case "+"c
                        If bExpSign Then Exit While
                        bExpSign = True
                        i += 1
                    Case "-"c
                        If bExpSign Then Exit While
                        bExpSign = True
                        bExpMinus = True
                        i += 1
                    Case Else
                        Exit While
                End Select
            End While

            ' Negative exponent: for "1.5e-2", dbRet = 15 with shift 1 and exponent 2, so 15 *
            ' 10^-(2+1) = 0.015. Positive exponent: for "12.5e2", dbRet = 125 with shift 1, so 125
            ' * 10^(2-1) = 1250.
            If bExpMinus Then
                dblWork += intPowerOfTen
                dbRet *= Math.Pow(10, -dblWork)
            Else
                dblWork -= intPowerOfTen
                dbRet *= Math.Pow(10, dblWork)
            End If

        ElseIf bDecimal AndAlso 0 <> intPowerOfTen Then
            ' Without an exponent the decimal shift is divided out, such as 5 / 10^2 = 0.05.
            dbRet /= Math.Pow(10, intPowerOfTen)
        End If

        ' Overflow to infinity, for example from a huge exponent, gives 0 rather than an infinite
        ' value; the sign is applied last.
        If Double.IsInfinity(dbRet) Then
            Return 0
        Else
            If bMinus Then
                Return -dbRet
            Else
                Return dbRet
            End If
        End If
    End Function
    ''' <summary>
    ''' 文字列 stTarget として表される数値を解釈し、対応する倍精度数値として返す。先頭の空白は無視される。
    ''' </summary>
    ''' <param name="stTarget">数値を表す文字列。</param>
    ''' <param name="retValue">数値に変換出来た場合、stTargetの先頭部分を表す数値が返る。</param>
    ''' <returns>数値に変換出来たらTrue; 出来なかったらFalse。</returns>
    ''' <remarks>先頭と末尾の空白文字を読み飛ばす。符号があれば読み取る。数字字を連続して読み取る。
    ''' 小数点を見つけたら小数部として数字を連続して読み取る。符号なしの指数部(e、ドル記号、またはE)があれば連続して読み取る。
    ''' </remarks>
    Public Overloads Shared Function Val(ByVal stTarget As String, ByRef retValue As Double) As Boolean

        ' Same scanner as the single-argument Val, but it reports failure instead of returning 0,
        ' and retValue is written only on success.
        If stTarget Is Nothing Then Return False

        Dim bDecimal As Boolean
        Dim bMinus As Boolean
        Dim bExp As Boolean
        Dim dbRet As Double, intPowerOfTen As Integer
        Dim intDigits As Integer, intDecimalDigits As Integer
        Dim bExpMinus As Boolean         '↓ 指数部
        Dim bExpSign As Boolean
        Dim dblWork As Double

        ' 空白が終わる部分まで読み飛ばす
        Dim strTarget_Length As Integer = stTarget.Length
        Dim i As Integer
        For i = 0 To strTarget_Length - 1
            Select Case stTarget.Chars(i)
                Case " "c, "　", ChrW(&H9), ChrW(&HD), ChrW(&HA) : Continue For
                Case Else : Exit For
            End Select
        Next

        If i >= strTarget_Length Then
            ' 読めなかった
            Return False
        End If

        ' 符号があれば読み取る
        Select Case stTarget.Chars(i)
            Case "-"c
                bMinus = True
                i += 1
            Case "+"c
                i += 1
            Case Else
                ' 符号は見つかっていない
        End Select

        ' i2 marks the position just after the optional sign, so failure is reported only when the
        ' character there ends the scan. "abc" gives False, while "-" or "." give True with zero.
        Dim i2 As Integer = i

        While i < strTarget_Length
            Dim c As Char = stTarget.Chars(i)
            Select Case c
                Case " "c, "　", ChrW(&H9), ChrW(&HD), ChrW(&HA) : i += 1 : Continue While
                Case "0"c
                    i += 1
                    If intDigits <> 0 OrElse bDecimal = True Then
                        intDigits += 1
                        dbRet = dbRet * 10 + Double.Parse(c.ToString)
                    End If
                Case "1"c To "9"c
                    i += 1
                    intDigits += 1
                    dbRet = dbRet * 10 + Double.Parse(c.ToString)
                Case "."c
                    i += 1
                    If bDecimal Then
                        Exit While
                    End If
                    bDecimal = True
                    intDecimalDigits = intDigits
                Case "e"c, "E"c, "d"c, "D"c
                    bExp = True
                    i += 1
                    Exit While
                Case Else
                    ' Here a leading comma gives False, unlike in the other overload; later text,
                    ' such as the letters in "12abc", just ends the number, giving True with 12.
                    If i2 = i Then
                        Return False
                    End If
                    Exit While
            End Select
        End While

        If bDecimal Then
            intPowerOfTen = intDigits - intDecimalDigits
        End If

        If bExp Then
            While i < strTarget_Length
                Select Case stTarget.Chars(i)
                    Case " "c, "　", ChrW(&H9), ChrW(&HD), ChrW(&HA) : i += 1 : Continue While
                    Case "0"c To "9"c
                        dblWork = dblWork * 10 + Double.Parse(stTarget.Chars(i).ToString)
                        i += 1
                    Case "+"c
                        If bExpSign Then Exit While
                        bExpSign = True
                        i += 1
                    Case "-"c
                        If bExpSign Then Exit While
                        bExpSign = True
                        bExpMinus = True
                        i += 1
                    Case Else
                        Exit While
                End Select
            End While

            If bExpMinus Then
                dblWork += intPowerOfTen
                dbRet *= Math.Pow(10, -dblWork)
            Else
                dblWork -= intPowerOfTen
                dbRet *= Math.Pow(10, dblWork)
            End If
        ElseIf bDecimal AndAlso 0 <> intPowerOfTen Then
            dbRet /= Math.Pow(10, intPowerOfTen)
        End If

        ' Overflow to infinity counts as failure and leaves retValue unchanged.
        If Double.IsInfinity(dbRet) Then
            Return False
        Else
            If bMinus Then
                retValue = -dbRet
            Else
                retValue = dbRet
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' 文字 chTarget を整数に変換する。0から9の数で有ること。
    ''' </summary>
    ''' <param name="chTarget">整数に変換する文字。</param>
    ''' <returns>文字chTargetに対応した整数値。</returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function Val(ByVal chTarget As Char) As Integer
        ' The String overload returns a Double, which CInt converts; '7' gives 7, and a non-digit
        ' character gives 0.
        Return CInt(Val(chTarget.ToString))
    End Function
    ''' <summary>
    ''' オブジェクト oTarget を解釈し、対応する倍精度数値を返す。先頭の空白は無視される。
    ''' </summary>
    ''' <param name="oTarget">数値に変換するオブジェクト</param>
    ''' <returns>oTargetの内容が表す数値。</returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function Val(ByVal oTarget As Object) As Double
        ' Nothing gives 0; any other object is parsed from its ToString text, which follows the
        ' current culture, so a boxed 3.5 reads as 3.5 only where the period is the decimal
        ' separator.
        If Not oTarget Is Nothing Then
            Return Val(oTarget.ToString)
        Else
            Return 0
        End If
    End Function
#Region "プロセスをアクティブにする（dll : user32.dll)"
    ''' <summary>
    ''' プロセスをアクティブにする（dll : user32.dll)
    ''' </summary>
    ''' <param name="lpClassName">クラス名</param>
    ''' <param name="lpWindowName">ウィンドウ名</param>
    ''' <returns>ウィンドウハンドル</returns>
    ''' <remarks></remarks>
    Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    ''' <summary>
    ''' プロセスをアクティブにする（dll : user32.dll)
    ''' </summary>
    ''' <param name="hWnd">ウィンドウハンドル</param>
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Boolean

    '↓ProcessActive メソッド内で使う関数
    ''' <summary>
    ''' プロセスをアクティブにする（dll : user32.dll)
    ''' </summary>
    ''' <param name="hWnd">ウィンドウハンドル</param>
    ''' <param name="nCmdShow">状態</param>
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Private Declare Function ShowWindowAsync Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    ''' <summary>
    ''' プロセスをアクティブにする（dll : user32.dll)
    ''' </summary>
    ''' <param name="hWnd">ウィンドウハンドル</param>
    ''' <returns>結果</returns>
    ''' <remarks></remarks>
    Private Declare Function IsIconic Lib "user32.dll" (ByVal hWnd As IntPtr) As Boolean

    '表示状態を元に戻す
    ''' <summary>
    ''' 表示状態を元に戻す
    ''' </summary>
    ''' <remarks></remarks>
    Private Const SW_RESTORE As Integer = 9
#End Region

#Region "WNetGetConnection"
    ''' <summary>
    ''' ANSI entry point that fills lpszRemoteName with the network name behind a local drive name
    ''' such as "Z:"; GetRemotePath passes it a buffer of 1024 characters.
    ''' </summary>
    Private Declare Function WNetGetConnection Lib "MPR.DLL" Alias "WNetGetConnectionA" (ByVal lpszLocalName As String, ByVal lpszRemoteName As String, ByRef cbRemoteName As Integer) As Integer
#End Region
    ''' <summary>
    ''' プロセスをアクティブにする
    ''' </summary>
    ''' <param name="winProcessName">プロセス名</param>
    ''' <param name="winTitle">タイトル</param>
    ''' <returns>True:正常終了, False:異常終了</returns>
    ''' <remarks></remarks>
    Public Shared Function ActivateWindow(ByVal winProcessName As String, ByVal winTitle As String) As Boolean
        ' Takes the first process that has a main window and whose process name and main window
        ' title both match exactly; process names carry no .exe extension.
        Dim CAL As Process, hWnd As IntPtr
        For Each CAL In System.Diagnostics.Process.GetProcesses()
            If CAL.MainWindowHandle.Equals(IntPtr.Zero) = False AndAlso _
            (CAL.ProcessName = winProcessName And _
            CAL.MainWindowTitle = winTitle) Then
                hWnd = CAL.MainWindowHandle()
                '最小化されていれば元に戻す
                If IsIconic(hWnd) Then
                    ' A minimized window is restored before it is brought to the front.
                    ShowWindowAsync(hWnd, SW_RESTORE)
                End If
                'ウィンドウを最前面に表示する
                SetForegroundWindow(hWnd)
                ' True means a matching window was found; the result of SetForegroundWindow is not
                ' checked.
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' 数式からフォーマット位置リストを作成する
    ''' </summary>
    ''' <param name="strPosition">数式</param>
    ''' <param name="strTarget">対象</param>
    ''' <param name="retFormatPosition">フォーマット位置リスト</param>
    ''' <returns>True:正常終了, False:異常終了</returns>
    ''' <remarks></remarks>
    Public Shared Function Check_FormatPosition(ByVal strPosition As String, ByVal strTarget As String, Optional ByRef retFormatPosition As List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition) = Nothing) As Boolean
        ' Parses positions such as "1,3-5" into the entries (1,1) and (3,5). Each problem shows a
        ' message naming strTarget and returns False at once. The caller's list is appended to,
        ' not cleared, and entries parsed before a failure stay in it.
        Dim i As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition
        If strPosition = "" Then
            'Position内容が空でエラー
            MsgBox(String.Format(My.Resources.AP_ErrorMessage.String13, strTarget), MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Each comma-separated item is a single position or a start-end range; an empty item, as
        ' from ",," or a trailing comma, fails the empty check below.
        For Each strP As String In strPosition.Split(","c)
            i = New TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition
            ' -1 marks that no dash has been seen yet; it cannot clash with a parsed value,
            ' because a dash is never part of the number text.
            i.StartPos = -1
            Dim A As String = ""
            For Each c As Char In strP.ToCharArray
                If c.ToString.Equals("-") Then
                    ' A dash with nothing before it, as in "-3", is rejected, so negative numbers
                    ' cannot be written.
                    If A = "" Then
                        'Position内容が空でエラー
                        MsgBox(String.Format(My.Resources.AP_ErrorMessage.String14, strTarget), MsgBoxStyle.Exclamation)
                        Return False
                    End If
                    ' A second dash, as in "1-2-3", is rejected.
                    If i.StartPos <> -1 Then
                        '既に開始値が設定されている場合エラー
                        MsgBox(String.Format(My.Resources.AP_ErrorMessage.String14, strTarget), MsgBoxStyle.Exclamation)
                        Return False
                    End If
                    Try
                        ' CInt throws on non-numeric text such as "a", which is caught below and
                        ' reported as a format error.
                        i.StartPos = CInt(A)
                        A = ""
                    Catch ex As Exception
                        '変換できない場合
                        MsgBox(String.Format(My.Resources.AP_ErrorMessage.String14, strTarget), MsgBoxStyle.Exclamation)
                        Return False
                    End Try
                Else
                    A &= c.ToString
                End If
            Next
            ' Covers nothing after the dash, as in "3-", and an empty item.
            If A = "" Then
                MsgBox(String.Format(My.Resources.AP_ErrorMessage.String14, strTarget), MsgBoxStyle.Exclamation)
                Return False
            End If
            ' Without a dash, the single number becomes both start and end.
            If i.StartPos = -1 Then
                '開始位置が設定されていない場合
                Try
                    i.StartPos = CInt(A)
                    i.EndPos = CInt(A)
                Catch ex As Exception
                    '変換できない場合
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String14, strTarget), MsgBoxStyle.Exclamation)
                    Return False
                End Try
            Else
                Try
                    i.EndPos = CInt(A)
                Catch ex As Exception
                    '変換できない場合
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String14, strTarget), MsgBoxStyle.Exclamation)
                    Return False
                End Try
            End If
            ' Positions count from 1, so a 0 at either end is rejected.
            If i.StartPos = 0 Or i.EndPos = 0 Then
                '文字位置は１から始まる
                MsgBox(String.Format(My.Resources.AP_ErrorMessage.String15, strTarget), MsgBoxStyle.Exclamation)
                Return False
            End If
            ' Passing no list only validates the text.
            If Not IsNothing(retFormatPosition) Then
                retFormatPosition.Add(i)
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' フォーマットリストから文字列へ変換する
    ''' </summary>
    ''' <param name="lstFormatPosition">リスト</param>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function Get_strFormatPosition(ByVal lstFormatPosition As List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)) As String
        ' Inverse of Check_FormatPosition: (1,1) and (3,5) become "1,3-5", and an empty list gives
        ' an empty string.
        Dim strPosition As String = ""
        For Each i As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition In lstFormatPosition
            If i.StartPos.Equals(i.EndPos) Then
                strPosition &= i.StartPos.ToString
            Else
                strPosition &= i.StartPos.ToString & "-" & i.EndPos.ToString
            End If
            strPosition &= ","
        Next
        ' Drops the comma added after the last entry.
        strPosition = strPosition.TrimEnd(CChar(","))
        Return strPosition
    End Function
    ''' <summary>
    ''' テキストファイルの行数を取得する
    ''' </summary>
    ''' <param name="nFilePath">テキストファイルパス</param>
    ''' <returns>行数</returns>
    ''' <remarks></remarks>
    Public Shared Function GetLinesOfTextFile(ByVal nFilePath As String) As Long
        ' Using closes the reader even though the return happens inside the block.
        Using sr As New System.IO.StreamReader(nFilePath)
        Dim nLines As Long
        ' Peek is -1 only at end of stream, so a last line without a newline is still counted, a
        ' trailing newline adds no extra line, and an empty file gives 0.
        Do While sr.Peek() >= 0
            sr.ReadLine()
            nLines += 1
        Loop
        Return nLines
        End Using
    End Function
    ''' <summary>
    ''' パス文字列をネットワークパスに可能な限り置き換える
    ''' </summary>
    ''' <param name="nPath">パス文字列</param>
    ''' <returns>パス文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function GetRemotePath(ByVal nPath As String) As String
        'ネットワークパスを省いた元のパス
        If nPath.IndexOf("\\") <> 0 Then
            'nPath = \\Hoge\Fuga\\Piyo\Sample.docx のとき
            'GetPathRoot()の結果 "\\Hoge\Fuga\"
            'TrimEnd(Path.DirectorySeparatorChar)の結果 "\\Hoge\Fuga"
            Dim rootPath As String = System.IO.Path.GetPathRoot(nPath).TrimEnd(System.IO.Path.DirectorySeparatorChar)
            ' rootPath is the drive part without its trailing separator, such as "Z:" for
            ' "Z:\docs\a.docx"; the buffer is pre-filled with 1024 null characters for the API to
            ' write into.
            Dim remotePath As String = New String(ControlChars.NullChar, 1024)
            ' The API's return code is ignored; the outcome is judged from the buffer text alone.
            Call WNetGetConnection(rootPath, remotePath, 1024)
            ' The text ends at the first null character, so it is empty when the API wrote
            ' nothing.
            Dim strPath As String = remotePath.Substring(0, remotePath.IndexOf(ControlChars.NullChar))
            ' An unmapped or local drive leaves no network name, so the path comes back unchanged;
            ' otherwise "Z:" is replaced by the share, giving "\\server\share\docs\a.docx".
            If strPath = "" Then
                Return nPath
            End If
            'rootPath が Z:\ なら、strPathは \\Hoge\Fuga\ が返される
            'rootPath が \\Hoge\Fuga\ なら、strPathは "" が返されるので nPath を返す
            'Fuga\ の部分に z ドライブ等、ローカルドライブが含まれていても \\Hoge\Fuga がリモートパスになる
            Return nPath.Replace(rootPath, strPath)
        End If
        ' Paths that already start with "\\" are returned as given.
        Return nPath
    End Function

    ''' <summary>
    ''' Appends timestamped entries, through the default trace listener, to a log file in the
    ''' install folder.
    ''' </summary>
    Public Class Log
        Private Shared drl As Diagnostics.DefaultTraceListener
        ''' <summary>
        ''' The shared constructor runs before the first Wirte call; if InstallFolder throws, the
        ''' type cannot be initialised and every later use of Log fails as well.
        ''' </summary>
        Shared Sub New()
            ' Takes the listener named "Default" from Trace.Listeners; setting LogFileName makes
            ' it also write its output to that file.
            drl = System.Diagnostics.Trace.Listeners("Default")
            drl.LogFileName = InstallFolder() & "Authoring Pro.log"
        End Sub
        Public Shared Sub Wirte(ByVal Message As String)
            ' Now.ToString writes the date in the current culture's format.
            drl.WriteLine(Now.ToString & ", " & Message)
        End Sub
        Public Shared Sub Wirte(ByVal Message As String, ByVal ex As Exception)
            ' On Error Resume Next lets each line still be tried when one fails, such as the
            ' document name when no document is open; Err.Clear at the end discards the recorded
            ' error.
            On Error Resume Next
            drl.WriteLine(Now.ToString & ", " & "Error Log")
            drl.WriteLine("Error File Name: " & WD_Common.wdApp.ActiveDocument.FullName)
            drl.WriteLine("Error Message: " & Message)
            drl.WriteLine("Derror Detail:")
            drl.WriteLine(ex)
            drl.WriteLine("")
            Err.Clear()
        End Sub
    End Class
#Region "Registry utility"
    ''' <summary>
    ''' 言語設定をレジストリに書き込む
    ''' </summary>
    ''' <param name="sLang">言語</param>
    ''' <remarks></remarks>
    Public Shared Sub SetRegLanguage(ByVal sLang As String)
        ' The hive follows the install location, checked in the same order as InstallFolder: a
        ' per-user install writes under CurrentUser and an all-users install under LocalMachine.
        Dim ApKey As Microsoft.Win32.RegistryKey
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\torviVia\Authoring Pro\Authoring Pro.dll") Then
            ApKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegLocation)
        Else
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\torviVia\Authoring Pro\Authoring Pro.dll") Then
                ApKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(RegLocation)
            Else
                Throw New Exception("インストールフォルダが見付かりませんでした。")
            End If
        End If
        Dim LangValue As String
        ' Only "ja-JP" and "en" are stored; anything else, such as "fr-FR" or Nothing, is stored
        ' as "en".
        Select Case sLang
            Case "ja-JP", "en"
                LangValue = sLang
            Case Else
                LangValue = "en"
        End Select
        Try
            ' CreateSubKey opens or creates the key for writing; Finally closes it even if
            ' SetValue throws.
            ApKey.SetValue(RegLang, LangValue)
        Finally
            ApKey.Close()
        End Try
    End Sub
    ''' <summary>
    ''' レジストリから言語設定を読み込む
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetRegLanguage() As String
        ' Reads from the same hive SetRegLanguage would write to, and falls back to the current UI
        ' culture.
        Dim ApKey As Microsoft.Win32.RegistryKey
        Dim LangValue As String
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\torviVia\Authoring Pro\Authoring Pro.dll") Then
            ' Opens read-only and returns Nothing when the key does not exist, which makes
            ' GetValue below throw and land in the Catch.
            ApKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegLocation, False)
        Else
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\torviVia\Authoring Pro\Authoring Pro.dll") Then
                ApKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegLocation, False)
            Else
                Throw New Exception("インストールフォルダが見付かりませんでした。")
            End If
        End If
        Try
            ' A missing value gives Nothing, which CStr keeps as Nothing and which matches no
            ' case.
            LangValue = CStr(ApKey.GetValue(RegLang))

            ' Stored values other than the two supported names are ignored rather than corrected.
            Select Case LangValue
                Case "ja-JP", "en"
                    Return LangValue
            End Select
        Catch ex As Exception
            'Value が見当たらない、Regキーが見当たらない場合
        Finally
            If ApKey IsNot Nothing Then ApKey.Close()
        End Try

        ' Fallback: only an exact "ja-JP" or "en" UI culture is used as is, so "en-US" or "ja"
        ' give "en".
        Select Case System.Threading.Thread.CurrentThread.CurrentUICulture.Name
            Case "ja-JP", "en"
                Return System.Threading.Thread.CurrentThread.CurrentUICulture.Name
            Case Else
                Return "en"
        End Select
    End Function
#End Region
End Class
