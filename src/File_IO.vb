' Saves the current project as a zipped .rcz archive, opens .rcz and older project formats,
' imports files from a related program, starts new projects, and keeps two four-entry recent-file
' menus in the registry. The save and open paths share module state with the rest of the program.
' The window title holds frmMainName plus the bare file name, and RCJ_FPath/RCJ_FTitle hold the
' current folder and file. RCJ_CPATH is a working folder whose text files are zipped or unzipped,
' and ZIP_SW decides whether the next plain save adds the file to the recent list. Opening,
' importing and starting new first run SaveCheck, and its result 2 stops the action.
Partial Module File_IO
    ''' <summary>
    ''' Menu items for the recent project files; the code here uses slots 1 to 4, and item n shows
    ''' the registry value RecentFile&lt;n&gt;.
    ''' </summary>
    Public RecentFile() As ToolStripMenuItem
    ''' <summary>
    ''' Same layout for recent import files, where item n shows RecentImpFile&lt;n&gt;.
    ''' </summary>
    Public RecentImpFile() As ToolStripMenuItem

    ''' <summary>
    ''' SaveCheck reads Dirty = -1 as unsaved changes.
    ''' </summary>
    Public FState As FormState
    Public Dirty_sw_PS As Integer
    Public Dirty_state As Integer
    ''' <summary>
    ''' ThisApp is the application name, and ThisKey and ThisKey_Imp are the sections passed to
    ''' GetSetting and SaveSetting, which keep the recent lists in the current user's VB program
    ''' settings in the registry.
    ''' </summary>
    Public Const ThisApp As String = "RCJ_SI3X"
    Public Const ThisApp_Web As String = "RCJ_SI"
    Public Const ThisKey As String = "Recent Files"
    Public Const ThisKey_Imp As String = "Recent ImpFiles"

    Public ErPg_St_No As Integer
    Public ErPg_Ed_No As Integer
    Public CtPg_St_No As Integer

    ''' <summary>
    ''' Returns the chosen full path, or "" on cancel. OverwritePrompt is off because File_SaveAs
    ''' asks about overwriting itself.
    ''' </summary>
    Public Function GetFileName(ByVal FileName As String)

        With frmMain.SaveFileDialog1

            .AddExtension = True                    ' 拡張子自動補完 ( True で有効 )
            .FileName = FileName
            .Filter = "RC横桟橋上部工3(*.rcz)|*.rcz"           ' "名前 | フィルター ..." の形で指定
            .InitialDirectory = Include.RCJ_FPath              ' 初期フォルダー
            .OverwritePrompt = False                           ' 上書き忠告表示 ( True で再入力 に関わらず 表示 )
            .DefaultExt = ".rcz"   ' 拡張子 ( 文字列 である言語の場合 )

        End With
        If frmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            GetFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetFileName = ""
        End If
    End Function
    Public Sub GetFilePath(ByVal Moji As String, ByRef FPath As String, ByRef FName As String)

        If Len(Moji) <= 0 Then
            FPath = ""
            FName = ""
            Return
        End If

        Dim k As Integer
        ' Scans from the end for the last "\" or "/". With none, k ends at 0, so FPath becomes ""
        ' and FName the whole string. "C:\DATA\a.rcz" gives FPath "C:\DATA\" (trailing separator
        ' kept) and FName "a.rcz"; "/data/a.rcz" gives "/data/" and "a.rcz".
        For k = Len(Moji) To 1 Step -1
            If (Mid(Moji, k, 1) = "\" Or Mid(Moji, k, 1) = "/") Then
                Exit For
            End If
        Next k
        FPath = Mid(Moji, 1, k)
        FName = Mid(Moji, k + 1)
    End Sub
    Public Function File_Save() As Integer
        ' A new project (title rcj_newName, set by File_Open_New) has no name yet, so it goes
        ' through Save As; a cancelled Save As returns 1, which SaveCheck turns into 2.
        If (frmMain.Text = rcj_newName) Then
            If File_SaveAs() = False Then Return 1
        Else
            ' The title is frmMainName followed by the bare file name, so dropping the prefix
            ' gives the name without folder or .rcz; File_SaveData rebuilds the path because FSW
            ' is 0.
            Dim StrBuff = Microsoft.VisualBasic.Right(frmMain.Text, Len(frmMain.Text) - Len(frmMainName))
            Dim FSW As Integer = 0
            ' A save that runs to the end returns the default 0, which SaveCheck counts as saved;
            ' a title that is exactly frmMainName returns 0 without writing anything.
            If StrBuff <> "" Then
                ' ZIP_SW is passed as sw, so the recent list is updated only on the first save
                ' after a legacy open or a new project (both set ZIP_SW to 1), and it is cleared
                ' afterwards.
                Call File_SaveData(StrBuff, FSW, ZIP_SW)
                ZIP_SW = 0
            Else
                Return 0
            End If
        End If

    End Function
    Public Function File_SaveAs()

        Dim StrBuff As String
        Dim rtn As Integer

        ' AddExtension and DefaultExt add .rcz when the user types no extension.
        If frmMain.Text = rcj_newName Then
            StrBuff = "Untitled.rcz"
        Else
            StrBuff = Microsoft.VisualBasic.Right(frmMain.Text, Len(frmMain.Text) - Len(frmMainName))
        End If

' Loops until the user picks a new name or agrees to overwrite; Cancel in the dialog or in the
' overwrite prompt returns False.
Retry:
        StrBuff = GetFileName(StrBuff)

        If StrBuff = "" Then
            Return False
        End If

        ' Dir returns "" when no file matches, so a non-empty result means the file exists. The
        ' prompt shows the path without its last four characters, e.g. C:\DATA\a.rcz as C:\DATA\a.
        If Not Dir(StrBuff) = "" Then
            rtn = AS_MSG_BOX.AS_MSG("既存の［" & Microsoft.VisualBasic.Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", vbCritical + vbAbortRetryIgnore + vbQuestion + vbOKCancel, "CHECK")
            Select Case rtn
                Case vbYes
                    rtn = 1
                Case vbNo              'いいえにした場合
                    ' On No, the dialog reopens with the chosen path minus its extension as the
                    ' suggested name.
                    StrBuff = Microsoft.VisualBasic.Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    rtn = 0
                Case Else
                    Return False
            End Select
        Else
            rtn = 1
        End If

        If rtn = 0 Then GoTo Retry

Write1: ' ********** 入力ファイル  出力 **********

        If StrBuff <> "" Then

            ' FSW = 1 keeps StrBuff as the dialog's full path, and sw = 1 adds it to the recent
            ' list.
            Call File_SaveData(StrBuff, 1, 1)
        Else
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Writes the current data as three text files into the working folder RCJ_CPATH, and only then
    ''' zips that folder into the target, so the archive holds the state just written.
    ''' </summary>
    Public Sub File_SaveData(ByVal StrFileName As String, ByVal FSW As Integer, ByVal sw As Integer)
        Call SaveFileAs(RCJ_CPATH + "RC3_Data.txt", 0)
        Call FILE_IO_PST.SaveFileAs_KuiPST(RCJ_CPATH + "PST_Data.txt")
        Call XML_PIR_RCJ_IO.Set_Write_XML(RCJ_CPATH + "IFM_Data.txt", RCJXML, Blgdata)
        If FSW = 0 Then
            ' FSW = 0 means StrFileName is a bare name: RCJ_FPath "C:\DATA" and "a" give
            ' "C:\DATA\a.rcz", while "C:\DATA\" (as GetFilePath leaves it) gets no second
            ' separator.
            StrFileName = RCJ_FPath + If(RCJ_FPath <> "" AndAlso Not RCJ_FPath.EndsWith("\"), "\", "") + StrFileName + ".rcz"
        End If

        Call Zip_Process.File_to_Zip(RCJ_PATH, RCJ_CPATH, StrFileName)

        If sw <> 0 Then
            Call UpdateFileMenu(StrFileName)    '最近使ったファイルに保存
        End If

        ' The saved path becomes the current folder and file; RCJ_FPath keeps its trailing
        ' separator, which the .ifmd path below relies on.
        Call GetFilePath(StrFileName, RCJ_FPath, RCJ_FTitle)

        ' Drops the last four characters, the dot and three-letter extension: a.rcz gives a.
        Dim pName As String = Microsoft.VisualBasic.Left(RCJ_FTitle, Len(RCJ_FTitle) - 4)


        ' Also writes the XML data beside the archive, with the same base name and .ifmd
        ' extension.
        Call XML_PIR_RCJ_IO.Set_Write_XML(RCJ_FPath + pName + ".ifmd", RCJXML, Blgdata)



        ' File_Save and File_SaveAs recover the file name by stripping frmMainName from this
        ' title.
        frmMain.Text = frmMainName + pName          'ファイル名表示
    End Sub
    ''' <summary>
    ''' Returns -1 when SaveCheck or the dialog is cancelled, else File_Open_SetFMenu's result (0
    ''' opened, 1 failed). SW &lt;&gt; 0 opens FileName directly, as from the recent-file menu.
    ''' </summary>
    Public Function File_Open(ByVal SW As Integer, ByVal FileName As String)

        If SP_MODE <> -1 Then
            If CInt(SaveCheck()) = 2 Then Return -1
        End If

        Dim StrOpenFileName As String = ""
        If SW = 0 Then
            With frmMain.OpenFileDialog1
                .FileName = ""
                .Filter = "RC横桟橋上部工3(*.rcz)|*.rcz|RC横桟橋上部工3(*.pj3)|*.pj3|RC横桟橋上部工2007(*.pj2)|*.pj2|RC横桟橋上部工(*.pjr)|*.pjr"
                .InitialDirectory = RCJ_FPath
            End With

            If frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                StrOpenFileName = frmMain.OpenFileDialog1.FileName
            Else
                StrOpenFileName = ""
                Return -1
            End If
        Else
            StrOpenFileName = FileName

        End If
        Return File_Open_SetFMenu(StrOpenFileName)


    End Function
    ''' <summary>
    ''' Judges a path by its last three characters, lowercased: 0 for rcz, pj3, pj2 or pjr, -1
    ''' otherwise. No dot is needed, so "x.RCZ" and "xrcz" both give 0.
    ''' </summary>
    Public Function File_Open_Check(ByVal StrOpenFileName As String)

        Dim ans As Integer = 0

        Select Case StrConv(Microsoft.VisualBasic.Right(StrOpenFileName, 3), VbStrConv.Lowercase)
            Case "rcz"
                ans = 1
            Case "pj3"
                ans = 1
            Case "pj2"
                ans = 1
            Case "pjr"
                ans = 1
        End Select

        If ans = 0 Then
            Return -1
        End If

        Return 0

    End Function
    ''' <summary>
    ''' Resets the data, sets RCJ_FPath/RCJ_FTitle from the path, then loads by extension. Returns 1
    ''' when the main data file fails to load, leaving the title and recent list unchanged, else 0.
    ''' </summary>
    Public Function File_Open_SetFMenu(ByVal StrOpenFileName As String)

        Call Init_Include_Data()

        Call GetFilePath(StrOpenFileName, RCJ_FPath, RCJ_FTitle)
        Dim pName As String = Microsoft.VisualBasic.Left(RCJ_FTitle, Len(RCJ_FTitle) - 4)
        ' sw_FILE_PJ3 stays 0 only for an .rcz; the legacy branches set it to 1.
        sw_FILE_PJ3 = 0


        Select Case StrConv(Microsoft.VisualBasic.Right(StrOpenFileName, 3), VbStrConv.Lowercase)
            Case "rcz"
                ' The working folder is emptied before unzipping, so no file from an earlier
                ' project stays in it.
                Call DeleteFolder(RCJ_CPATH)
                Call Zip_Process.Zip_to_File(RCJ_PATH, RCJ_CPATH, StrOpenFileName)
                ' OpenFileAs returning 0 is taken as a failed load.
                If CInt(OpenFileAs(RCJ_CPATH + "RC3_Data.txt")) = 0 Then Return 1
                Call OpenFileAs_KuiPST(RCJ_CPATH + "PST_Data.txt")
                ' The .rcz is added to the recent list below, so a later File_Save need not add it
                ' again.
                ZIP_SW = 0

            Case Else

                Call DeleteFolder(RCJ_CPATH)

                Select Case StrConv(Microsoft.VisualBasic.Right(StrOpenFileName, 3), VbStrConv.Lowercase)
                    Case "pj3"
                        If OpenFileAs(StrOpenFileName) = 0 Then
                            sw_FILE_PJ3 = 1
                            Return 1
                        Else
                            ' Pile stress data comes from a side file beside the .pj3, with the
                            ' same base name and .pPSTR extension.
                            Call OpenFileAs_KuiPST(RCJ_FPath + pName + ".pPSTR")
                        End If
                    Case "pj2"
                        sw_FILE_PJ3 = 1
                        Call OpenFileAs_pj2(StrOpenFileName)
                    Case "pjr"
                        sw_FILE_PJ3 = 1
                        Call OpenFileAs_pjr(StrOpenFileName)
                End Select

                ' After a legacy load, Chk_And_Save_File gets the base name, its folder and the
                ' working folder RCJ_CPATH.
                Call FILE_IO_CK.Chk_And_Save_File(pName, RCJ_FPath, "Cal_RCj3", RCJ_CPATH)

                ' Makes the next File_Save add the new .rcz to the recent list.
                ZIP_SW = 1

        End Select

        frmMain.Text = frmMainName + pName          'ファイル名表示

        ' The recent list records the opened path as given, legacy extension included.
        Call UpdateFileMenu(StrOpenFileName)

        Return 0
    End Function

    ''' <summary>
    ''' Same flow as File_Open, but with the import formats, the import folder RCJ_FI_Pth and
    ''' File_Import_SetFMenu.
    ''' </summary>
    Public Function File_Open_Import(ByVal SW As Integer, ByVal FileName As String)

        If SP_MODE <> -1 Then
            If CInt(SaveCheck()) = 2 Then Return -1
        End If

        Dim StrOpenFileName As String = ""
        If SW = 0 Then
            With frmMain.OpenFileDialog1
                .FileName = ""
                .Filter = "横桟橋3(*.prz)|*.prz|横桟橋3,横桟橋2007 Ver2(*.pr3)|*.pr3|横桟橋2007(*.pr2)|*.pr2|横桟橋設計計算(*.pir)|*.pir"
                .InitialDirectory = RCJ_FI_Pth
            End With

            If frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                StrOpenFileName = frmMain.OpenFileDialog1.FileName
            Else
                StrOpenFileName = ""
                Return -1
            End If
        Else
            StrOpenFileName = FileName
        End If

        Return File_Import_SetFMenu(StrOpenFileName)


    End Function
    ''' <summary>
    ''' Same test as File_Open_Check, for prz, pr3, pr2 and pir.
    ''' </summary>
    Public Function File_Import_Check(ByVal StrOpenFileName As String)

        Dim ans As Integer = 0

        Select Case StrConv(Microsoft.VisualBasic.Right(StrOpenFileName, 3), VbStrConv.Lowercase)
            Case "prz"
                ans = 1
            Case "pr3"
                ans = 1
            Case "pr2"
                ans = 1
            Case "pir"
                ans = 1
        End Select

        If ans = 0 Then
            Return -1
        End If

        Return 0

    End Function
    ''' <summary>
    ''' Each loader's result is stored in sw_FILE_PJ3; nonzero counts as loaded, and 0 resets to a
    ''' new project via File_Open_New. Always returns 0.
    ''' </summary>
    Public Function File_Import_SetFMenu(ByVal StrOpenFileName As String)

        Call Init_Include_Data()
        ' Starts at 1, so an extension that matches no case below is handled as loaded.
        sw_FILE_PJ3 = 1

        ' The import path and name go to RCJ_FI_Pth/RCJ_FI_Ttl, leaving RCJ_FPath as it was.
        Call GetFilePath(StrOpenFileName, RCJ_FI_Pth, RCJ_FI_Ttl)
        Dim pName As String = Microsoft.VisualBasic.Left(RCJ_FI_Ttl, Len(RCJ_FI_Ttl) - 4)

        Select Case StrConv(Microsoft.VisualBasic.Right(StrOpenFileName, 3), VbStrConv.Lowercase)
            Case "prz"
                sw_FILE_PJ3 = Zip_Process.Zip_OpenFile(StrOpenFileName)
            Case "pr3"
                sw_FILE_PJ3 = OpenFileAs_pr3(StrOpenFileName)
                ' The .pPST side file is read whatever OpenFileAs_pr3 returned.
                Call OpenFileAs_KuiPST(RCJ_FI_Pth + pName + ".pPST")
            Case "pr2"
                sw_FILE_PJ3 = OpenFileAs_pr2(StrOpenFileName)
            Case "pir"
                sw_FILE_PJ3 = OpenFileAs_pir(StrOpenFileName)
        End Select

        If sw_FILE_PJ3 <> 0 Then
            frmMain.Text = frmMainName + pName          'ファイル名表示
            Call UpdateFileMenu_Imp(StrOpenFileName)
        Else
            Call File_Open_New()
        End If

        Return 0
    End Function
    ''' <summary>
    ''' Returns SaveCheck's result (0 when SP_MODE is -1 or nothing changed); on 2 it stops before
    ''' touching any data.
    ''' </summary>
    Public Function File_Open_New()

        File_Open_New = 0

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        If SP_MODE <> -1 Then
            File_Open_New = SaveCheck()
            If File_Open_New = 2 Then Exit Function
        End If

        Call Init_Include_Data()

        RCJ_FTitle = "無題.pj3"

        ' A new project is loaded from the template NewFile.nwp in the program folder.
        Call OpenFileAs(RCJ_PATH + "\NewFile.nwp")

        Blgdata.Cal.sw_Cal_As = 1
        Chk_Blg.Cal.sw_Cal_As = 1

        ' File_Save checks for this title to send an unnamed project to File_SaveAs.
        frmMain.Text = rcj_newName

        ' No trailing separator here; File_SaveData adds one when it builds a path from a bare
        ' name.
        RCJ_FPath = RCJ_PATH & "\" & "DATA"        '作業フォルダー
        RCJ_FTitle = "UNTITLED.CDT"                'ファイル名表示
        Dim pName As String = Microsoft.VisualBasic.Left(RCJ_FTitle, Len(RCJ_FTitle) - 4)

        RCJ_FI_Pth = RCJ_PATH & "\" & "DATA"        '取込作業フォルダー
        RCJ_FI_Ttl = ""                '取込ファイル名表示

        ' So the first save of the new project adds it to the recent list.
        ZIP_SW = 1        'ZIP有りの場合='1'

    End Function
    ''' <summary>
    ''' Returns 0 when FState.Dirty is not -1, 1 to carry on (saved, or the user declined to save),
    ''' and 2 to stop (cancelled, or the save did not finish). Callers abort their action on 2.
    ''' </summary>
    Public Function SaveCheck()
        If FState.Dirty = -1 Then
            Dim rtn As Integer
            rtn = AS_MSG_BOX.AS_MSG("現在開いているデータは更新されています。" + vbCr + "保存しますか？", vbOKCancel + vbAbortRetryIgnore + vbCritical + vbQuestion, "保存確認")
            If rtn = vbYes Then
                ' Returns 1 when File_Save returns 0, and 2 otherwise.
                Return If(File_Save() = 0, 1, 2)
            ElseIf rtn = vbNo Then
                Return 1
            Else
                Return 2
            End If
        End If
        Return 0
    End Function
    ''' <summary>
    ''' The three calls run in this order: find the slot, shift the registry entries from that slot,
    ''' then rebuild the menu from the registry.
    ''' </summary>
    Public Sub UpdateFileMenu(ByVal FileName As String)

        Dim nPos As Integer
        OnRecentFileList(FileName, nPos)                    '先頭にもってくる
        WriteRecentFile(FileName, nPos)                     'レジストリに書き込む
        GetRecentFile()

    End Sub
    ''' <summary>
    ''' Returns -1 with nPos at the matching slot when FileName is already listed, else 0 with nPos
    ''' = 4, the slot up to which entries shift.
    ''' </summary>
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer

        Dim i As Integer
        'リスト内にあるか捜す
        For i = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = -1
                nPos = i
                Exit For
            End If
        Next

        ' A full loop without Exit For leaves i at 5.
        If i = 5 Then
            OnRecentFileList = 0
            nPos = 4                                            'リストはいっぱい
        End If

    End Function

    ''' <summary>
    ''' Shifts slots 1 to nPos-1 down one place, overwriting slot nPos, then writes FileName to slot
    ''' 1. With nPos 3, 2 goes to 3 and 1 to 2, so an old copy at 3 disappears; nPos 4 drops the
    ''' oldest entry.
    ''' </summary>
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)

        Dim i As Integer, T As String, S As String

        ' Runs downward so each value is copied before its own slot is overwritten; empty slots
        ' are not copied.
        For i = nPos - 1 To 1 Step -1                           '指定位置までずらす
            S = "RecentFile" & i
            T = GetSetting(ThisApp, ThisKey, S)
            If T <> "" Then
                S = "RecentFile" & i + 1
                SaveSetting(ThisApp, ThisKey, S, T)
            End If
        Next

        SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)

    End Sub

    ''' <summary>
    ''' Clears all four items first, so entries no longer in the registry disappear from the menu.
    ''' </summary>
    Public Sub GetRecentFile()
        Dim i As Integer
        For i = 0 To 3
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next
        ' An empty RecentFile1 equals Nothing in a VB string comparison, so with no stored list
        ' the menu stays hidden.
        If GetSetting(ThisApp, ThisKey, "RecentFile1") <> Nothing Then
            For i = 0 To 3
                ' Item n shows the value RecentFile<n>, read by its name: the order GetAllSettings
                ' returns is not the stored order, and the click handler takes n as the slot.
                RecentFile(i + 1).Text = GetSetting(ThisApp, ThisKey, "RecentFile" & i + 1)
                RecentFile(i + 1).Visible = (RecentFile(i + 1).Text <> "")
            Next i
        End If
    End Sub

#Region "名称変更"

    ''' <summary>
    ''' Same flow as UpdateFileMenu, applied to the import list and its registry section.
    ''' </summary>
    Public Sub UpdateFileMenu_Imp(ByVal FileName As String)

        Dim nPos As Integer

        OnRecentFileList_Imp(FileName, nPos)                    '先頭にもってくる
        WriteRecentFile_Imp(FileName, nPos)                     'レジストリに書き込む
        GetRecentFile_Imp()

    End Sub
    ''' <summary>
    ''' Same search as OnRecentFileList, over the import menu items.
    ''' </summary>
    Public Function OnRecentFileList_Imp(ByVal FileName As String, ByRef nPos As Integer) As Integer

        Dim i As Integer
        'リスト内にあるか捜す
        For i = 1 To 4
            If RecentImpFile(i).Text = FileName Then
                OnRecentFileList_Imp = -1
                nPos = i
                Exit For
            End If
        Next

        If i = 5 Then
            OnRecentFileList_Imp = 0
            nPos = 4                                            'リストはいっぱい
        End If

    End Function

    ''' <summary>
    ''' Same shift as WriteRecentFile, on the RecentImpFile values under ThisKey_Imp.
    ''' </summary>
    Public Sub WriteRecentFile_Imp(ByVal FileName As String, ByVal nPos As Integer)

        Dim i As Integer, T As String, S As String

        For i = nPos - 1 To 1 Step -1                           '指定位置までずらす
            S = "RecentImpFile" & i
            T = GetSetting(ThisApp, ThisKey_Imp, S)
            If T <> "" Then
                S = "RecentImpFile" & i + 1
                SaveSetting(ThisApp, ThisKey_Imp, S, T)
            End If
        Next

        SaveSetting(ThisApp, ThisKey_Imp, "RecentImpFile1", FileName)

    End Sub

    Public Sub GetRecentFile_Imp()
        Dim i As Integer
        ' As in GetRecentFile: all four items are reset first (so the last entry, once removed,
        ' leaves the menu), then item n shows the value RecentImpFile<n>.
        For i = 0 To 3
            RecentImpFile(i + 1).Text = ""
            RecentImpFile(i + 1).Visible = False
        Next
        If GetSetting(ThisApp, ThisKey_Imp, "RecentImpFile1") <> Nothing Then
            For i = 0 To 3
                RecentImpFile(i + 1).Text = GetSetting(ThisApp, ThisKey_Imp, "RecentImpFile" & i + 1)
                RecentImpFile(i + 1).Visible = (RecentImpFile(i + 1).Text <> "")
            Next i
        End If
    End Sub


#End Region

End Module
