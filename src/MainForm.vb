' Lets the user edit thirteen settings in a game's video configuration text file through this
' form. On load it looks for the file in a fixed folder under the user's profile and reads the
' whole text into txtFileData. For each ApexSetting it cuts out the value that follows the
' setting's key prefix, up to the line feed, strips the quotes and shows the value in a text box.
' The Output button splices each box's value back into txtFileData and shows the result in
' tbOutput. Save writes tbOutput to the file, clearing the read-only flag before the write and
' setting it again afterwards.
Imports System.IO

Public Class MainForm
    ''' <summary>
    ''' File name to search for; it is also used in the "not found" messages.
    ''' </summary>
    Dim FileName As String = "videoconfig.txt"

    Dim sDir As String = Environ("USERPROFILE") & "\Saved Games\Respawn\Apex\local"

    Dim CodWFileName = "Modern Warfare Launcher.exe"

    Dim CodWsDir = "C:\Program Files (x86)\Call of Duty Modern Warfare"

    ''' <summary>
    ''' Full path found at load. An empty value means no file was found, and both buttons check for
    ''' that before doing anything.
    ''' </summary>
    Dim FilePath As String = ""
    Dim FilePath2 As String = ""
    ''' <summary>
    ''' Holds the whole file text. Each SaveScopeTB call replaces it with an edited copy, so after
    ''' Output it holds the edited text and not what is on disk.
    ''' </summary>
    Dim txtFileData As String = ""
    Dim txtFileDataNew As String = ""
    Dim cfgFileData As String = ""
    Dim cfgFileDataNew As String = ""
    Dim newLine As String = vbNewLine
    Dim rAllDrives As New List(Of String)
    ''' <summary>
    ''' One editable setting. FindString is the exact text that comes before the value on its line.
    ''' DefaultStore and LowStore are the presets shown by the menu items. Store holds the value
    ''' read from the file.
    ''' </summary>
    Public Class ApexSetting
        Public Property FindString As String
        Public Property DefaultStore As String
        Public Property UltraStore As String
        Public Property LowStore As String
        Public Property Store As String
        Public Property StoreList As List(Of String)
        Public Property StoreDict As Dictionary(Of String, String)

        Sub New(newFindString As String, newDefaultStore As String, newUltraStore As String, newLowStore As String, newStore As String, newStoreList As List(Of String), newStoreDict As Dictionary(Of String, String))
            FindString = newFindString
            DefaultStore = newDefaultStore
            UltraStore = newUltraStore
            LowStore = newLowStore
            Store = newStore
            StoreList = newStoreList
            StoreDict = newStoreDict
        End Sub
    End Class

    'videoconfig 
    Dim cl_particle_fallback_baseO As New ApexSetting(vbTab & """" & "setting.cl_particle_fallback_base" & """" + vbTab + vbTab, "3", "", "0", "", New List(Of String), New Dictionary(Of String, String))
    ''' <summary>
    ''' Every FindString is a tab, the quoted key and two tabs. A file line only matches if it uses
    ''' exactly that spacing. Each value then follows in quotes and ends at a line feed.
    ''' </summary>
    Dim cl_particle_fallback_multiplierO As New ApexSetting(vbTab & """" & "setting.cl_particle_fallback_multiplier" & """" + vbTab + vbTab, "2", "", "1", "", New List(Of String), New Dictionary(Of String, String))
    Dim mat_forceanisoO As New ApexSetting(vbTab & """" & "setting.mat_forceaniso" & """" + vbTab + vbTab, "1", "", "0", "", New List(Of String), New Dictionary(Of String, String))
    Dim mat_picmipO As New ApexSetting(vbTab & """" & "setting.mat_picmip" & """" + vbTab + vbTab, "2", "", "4", "", New List(Of String), New Dictionary(Of String, String))
    Dim dvs_enableO As New ApexSetting(vbTab & """" & "setting.dvs_enable" & """" + vbTab + vbTab, "1", "", "1", "", New List(Of String), New Dictionary(Of String, String))
    Dim dvs_gpuframetime_minO As New ApexSetting(vbTab & """" & "setting.dvs_gpuframetime_min" & """" + vbTab + vbTab, "15000", "4750", "1", "", New List(Of String), New Dictionary(Of String, String))
    Dim dvs_gpuframetime_maxO As New ApexSetting(vbTab & """" & "setting.dvs_gpuframetime_max" & """" + vbTab + vbTab, "16500", "4900", "1", "", New List(Of String), New Dictionary(Of String, String))
    Dim r_lod_switch_scaleO As New ApexSetting(vbTab & """" & "setting.r_lod_switch_scale" & """" + vbTab + vbTab, "0.6", "", "0.35", "", New List(Of String), New Dictionary(Of String, String))
    Dim mat_antialias_modeO As New ApexSetting(vbTab & """" & "setting.mat_antialias_mode" & """" + vbTab + vbTab, "12", "", "0", "", New List(Of String), New Dictionary(Of String, String))
    Dim csm_enabledO As New ApexSetting(vbTab & """" & "setting.csm_enabled" & """" + vbTab + vbTab, "1", "", "0", "", New List(Of String), New Dictionary(Of String, String))
    Dim csm_coverageO As New ApexSetting(vbTab & """" & "setting.csm_coverage" & """" + vbTab + vbTab, "1", "", "0", "", New List(Of String), New Dictionary(Of String, String))
    Dim csm_cascade_resO As New ApexSetting(vbTab & """" & "setting.csm_cascade_res" & """" + vbTab + vbTab, "512", "", "128", "", New List(Of String), New Dictionary(Of String, String))
    Dim fadeDistScaleO As New ApexSetting(vbTab & """" & "setting.fadeDistScale" & """" + vbTab + vbTab, "1.000000", "", "0.700000", "", New List(Of String), New Dictionary(Of String, String))


    ''' <summary>
    ''' Searches only the top level of sDir for files matching FileName and joins their paths. With
    ''' a plain file name there is at most one match. The result is "" when the folder is missing or
    ''' nothing matches.
    ''' </summary>
    Public Function DirSearchFile(sDir As String, FileName As String)
        Dim fileOut As String = ""
        If (IO.Directory.Exists(sDir)) Then
            For Each sFile In My.Computer.FileSystem.GetFiles(sDir, FileIO.SearchOption.SearchTopLevelOnly, {FileName})
                fileOut = fileOut & sFile
            Next
        End If

        Return fileOut
    End Function
    ''' <summary>
    ''' Reads the whole file into txtFileData for "txt" or into cfgFileData for "cfg". Any other
    ''' fileType reads nothing. A missing file shows a message and leaves both fields unchanged.
    ''' </summary>
    Public Sub OpenFile(FilePath As String, fileType As String)

        If (CheckFileExists(FilePath)) Then
            If fileType = "txt" Then
                Dim objReader As System.IO.StreamReader
                objReader = New System.IO.StreamReader(FilePath)
                txtFileData = objReader.ReadToEnd()
                objReader.Close()
            ElseIf fileType = "cfg" Then
                Dim objReader As System.IO.StreamReader
                objReader = New System.IO.StreamReader(FilePath)
                cfgFileData = objReader.ReadToEnd()
                objReader.Close()

            End If

        Else
            MsgBox(FilePath & " file does not exist!")
        End If

    End Sub
    ''' <summary>
    ''' Dir returns the name of a matching file, or "" when none matches, so a non-empty result
    ''' counts as found.
    ''' </summary>
    Public Function CheckFileExists(FilePath As String)

        Return Dir(FilePath, vbNormal) <> ""
    End Function
    ''' <summary>
    ''' StreamWriter cannot open a read-only file for writing, so btnSave_Click calls this before it
    ''' writes.
    ''' </summary>
    Public Sub removereadonly(FilePath As String)
        Dim FileInfo = My.Computer.FileSystem.GetFileInfo(FilePath)
        FileInfo.IsReadOnly = False
        FileInfo.Attributes = FileInfo.Attributes
    End Sub

    ''' <summary>
    ''' Runs after every save, so the file is left read-only even if it was writable before.
    ''' </summary>
    Public Sub addreadonly(FilePath As String)

        Dim FileInfo = My.Computer.FileSystem.GetFileInfo(FilePath)
        FileInfo.IsReadOnly = True
        FileInfo.Attributes = FileInfo.Attributes

    End Sub
    ''' <summary>
    ''' Returns the text between the end of findstring1 and the first findstring2 after it. Example:
    ''' with the key prefix at index 10 and 28 characters long, the start is 38. A line feed at 41
    ''' gives length 3, so the result is "2" in quotes. If findstring1 is missing, or nothing
    ''' matches findstring2 after it, the index arithmetic goes negative and Substring throws.
    ''' </summary>
    Public Function ReturnScope(filedata As String, findstring1 As String, findstring2 As String)

        Return filedata.Substring(filedata.IndexOf(findstring1) + findstring1.Length, (filedata.IndexOf(findstring2, filedata.IndexOf(findstring1)) - (filedata.IndexOf(findstring1) + findstring1.Length)))
    End Function

    ''' <summary>
    ''' Removes every double quote, including any inside the value.
    ''' </summary>
    Public Function RemoveQuotes(stringQuote As String)

        Return stringQuote.Replace("""", "")

    End Function
    ''' <summary>
    ''' The values cut by ReturnScope still carry their surrounding quotes. This strips them so the
    ''' boxes show bare values, and SaveScopeTB adds the quotes back when writing.
    ''' </summary>
    Public Sub RemoveQuotesList()

        cl_particle_fallback_baseO.Store = RemoveQuotes(cl_particle_fallback_baseO.Store)
        cl_particle_fallback_multiplierO.Store = RemoveQuotes(cl_particle_fallback_multiplierO.Store)
        mat_forceanisoO.Store = RemoveQuotes(mat_forceanisoO.Store)
        mat_picmipO.Store = RemoveQuotes(mat_picmipO.Store)
        dvs_enableO.Store = RemoveQuotes(dvs_enableO.Store)
        dvs_gpuframetime_minO.Store = RemoveQuotes(dvs_gpuframetime_minO.Store)
        dvs_gpuframetime_maxO.Store = RemoveQuotes(dvs_gpuframetime_maxO.Store)
        r_lod_switch_scaleO.Store = RemoveQuotes(r_lod_switch_scaleO.Store)
        mat_antialias_modeO.Store = RemoveQuotes(mat_antialias_modeO.Store)
        csm_enabledO.Store = RemoveQuotes(csm_enabledO.Store)
        csm_coverageO.Store = RemoveQuotes(csm_coverageO.Store)
        csm_cascade_resO.Store = RemoveQuotes(csm_cascade_resO.Store)
        fadeDistScaleO.Store = RemoveQuotes(fadeDistScaleO.Store)

    End Sub
    ''' <summary>
    ''' Shows the values read from the file. It must run after MainForm_Load has filled each Store.
    ''' </summary>
    Public Sub LoadStore()

        tbcl_particle_fallback_base.Text = cl_particle_fallback_baseO.Store
        tbcl_particle_fallback_multiplier.Text = cl_particle_fallback_multiplierO.Store
        tbmat_forceaniso.Text = mat_forceanisoO.Store
        tbmat_picmip.Text = mat_picmipO.Store
        tbdvs_enable.Text = dvs_enableO.Store
        tbdvs_gpuframetime_min.Text = dvs_gpuframetime_minO.Store
        tbdvs_gpuframetime_max.Text = dvs_gpuframetime_maxO.Store
        tbr_lod_switch_scale.Text = r_lod_switch_scaleO.Store
        tbmat_antialias_mode.Text = mat_antialias_modeO.Store
        tbcsm_enabled.Text = csm_enabledO.Store
        tbcsm_coverage.Text = csm_coverageO.Store
        tbcsm_cascade_res.Text = csm_cascade_resO.Store
        tbfadeDistScale.Text = fadeDistScaleO.Store

    End Sub
    ''' <summary>
    ''' Only the text boxes change. The file is rewritten only after Output and then Save.
    ''' </summary>
    Public Sub LoadDefault()

        tbcl_particle_fallback_base.Text = cl_particle_fallback_baseO.DefaultStore
        tbcl_particle_fallback_multiplier.Text = cl_particle_fallback_multiplierO.DefaultStore
        tbmat_forceaniso.Text = mat_forceanisoO.DefaultStore
        tbmat_picmip.Text = mat_picmipO.DefaultStore
        tbdvs_enable.Text = dvs_enableO.DefaultStore
        tbdvs_gpuframetime_min.Text = dvs_gpuframetime_minO.DefaultStore
        tbdvs_gpuframetime_max.Text = dvs_gpuframetime_maxO.DefaultStore
        tbr_lod_switch_scale.Text = r_lod_switch_scaleO.DefaultStore
        tbmat_antialias_mode.Text = mat_antialias_modeO.DefaultStore
        tbcsm_enabled.Text = csm_enabledO.DefaultStore
        tbcsm_coverage.Text = csm_coverageO.DefaultStore
        tbcsm_cascade_res.Text = csm_cascade_resO.DefaultStore
        tbfadeDistScale.Text = fadeDistScaleO.DefaultStore

    End Sub
    ''' <summary>
    ''' Same as LoadDefault but uses the LowStore presets.
    ''' </summary>
    Public Sub LoadLowest()

        tbcl_particle_fallback_base.Text = cl_particle_fallback_baseO.LowStore
        tbcl_particle_fallback_multiplier.Text = cl_particle_fallback_multiplierO.LowStore
        tbmat_forceaniso.Text = mat_forceanisoO.LowStore
        tbmat_picmip.Text = mat_picmipO.LowStore
        tbdvs_enable.Text = dvs_enableO.LowStore
        tbdvs_gpuframetime_min.Text = dvs_gpuframetime_minO.LowStore
        tbdvs_gpuframetime_max.Text = dvs_gpuframetime_maxO.LowStore
        tbr_lod_switch_scale.Text = r_lod_switch_scaleO.LowStore
        tbmat_antialias_mode.Text = mat_antialias_modeO.LowStore
        tbcsm_enabled.Text = csm_enabledO.LowStore
        tbcsm_coverage.Text = csm_coverageO.LowStore
        tbcsm_cascade_res.Text = csm_cascade_resO.LowStore
        tbfadeDistScale.Text = fadeDistScaleO.LowStore

    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' FilePath stays "" when the folder or file is absent. Then no boxes are filled, and
        ' btnOutput_Click and btnSave_Click report the file as not found.
        If My.Computer.FileSystem.DirectoryExists(sDir) Then
            FilePath = DirSearchFile(sDir, FileName)

        End If

        If FilePath <> "" Then
            ' The order matters: read the file, cut each value, strip the quotes, then fill the
            ' boxes.
            OpenFile(FilePath, "txt")
            ' The value is cut up to vbLf only. If a line ends with a carriage return before the
            ' line feed, that character stays in the stored value.
            cl_particle_fallback_baseO.Store = ReturnScope(txtFileData, cl_particle_fallback_baseO.FindString, vbLf)
            cl_particle_fallback_multiplierO.Store = ReturnScope(txtFileData, cl_particle_fallback_multiplierO.FindString, vbLf)
            mat_forceanisoO.Store = ReturnScope(txtFileData, mat_forceanisoO.FindString, vbLf)
            mat_picmipO.Store = ReturnScope(txtFileData, mat_picmipO.FindString, vbLf)
            dvs_enableO.Store = ReturnScope(txtFileData, dvs_enableO.FindString, vbLf)
            dvs_gpuframetime_minO.Store = ReturnScope(txtFileData, dvs_gpuframetime_minO.FindString, vbLf)
            dvs_gpuframetime_maxO.Store = ReturnScope(txtFileData, dvs_gpuframetime_maxO.FindString, vbLf)
            r_lod_switch_scaleO.Store = ReturnScope(txtFileData, r_lod_switch_scaleO.FindString, vbLf)
            mat_antialias_modeO.Store = ReturnScope(txtFileData, mat_antialias_modeO.FindString, vbLf)
            csm_enabledO.Store = ReturnScope(txtFileData, csm_enabledO.FindString, vbLf)
            csm_coverageO.Store = ReturnScope(txtFileData, csm_coverageO.FindString, vbLf)
            csm_cascade_resO.Store = ReturnScope(txtFileData, csm_cascade_resO.FindString, vbLf)
            fadeDistScaleO.Store = ReturnScope(txtFileData, fadeDistScaleO.FindString, vbLf)

            RemoveQuotesList()
            LoadStore()

        End If

    End Sub

    ''' <summary>
    ''' Replaces one setting's line content with the box's text. The result goes into the field
    ''' txtFileData, which is the variable every caller passes in. Because of that, the thirteen
    ''' calls build on each other's edits.
    ''' </summary>
    Public Sub SaveScopeTB(ByRef filedata As String, setting As ApexSetting, settingTextBox As TextBox, findstring1 As String, findstring2 As String)

        ' Everything before the key prefix is kept.
        Dim startOfFile As String = filedata.Substring(0, filedata.IndexOf(findstring1))
        ' Everything from the first findstring2 after the key onward is kept, including that line
        ' feed. So only the old value between the prefix and the line feed is dropped.
        Dim endOfFile As String = filedata.Substring(filedata.IndexOf(findstring2, filedata.IndexOf(findstring1)))

        ' Example: if the box holds 4, the line becomes tab, quoted key, two tabs, then "4" in
        ' quotes, followed by the original line feed.
        Dim settingLine As String = setting.FindString & """" & settingTextBox.Text & """"
        txtFileDataNew = startOfFile & settingLine & endOfFile
        txtFileData = txtFileDataNew

    End Sub

    Private Sub DONATEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DONATEToolStripMenuItem.Click
        ' Opens the page with the system's default handler.
        Process.Start("https://tweaks.example/donate/")
    End Sub

    Private Sub DefaultToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefaultToolStripMenuItem.Click
        ' Fills the boxes from the DefaultStore presets.
        LoadDefault()
    End Sub

    Private Sub LowestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LowestToolStripMenuItem.Click
        ' Fills the boxes from the LowStore presets.
        LoadLowest()
    End Sub

    Private Sub btnOutput_Click(sender As Object, e As EventArgs) Handles btnOutput.Click

        ' Without a file there is no txtFileData to edit, and SaveScopeTB's index lookups would
        ' fail.
        If FilePath = "" Then
            MsgBox(FileName & " not found.")
            Exit Sub
        End If
        ' Each call edits txtFileData in place. Clicking again rewrites the same lines, so
        ' repeated clicks do not duplicate any content.
        SaveScopeTB(txtFileData, cl_particle_fallback_baseO, tbcl_particle_fallback_base, cl_particle_fallback_baseO.FindString, vbLf)
        SaveScopeTB(txtFileData, cl_particle_fallback_multiplierO, tbcl_particle_fallback_multiplier, cl_particle_fallback_multiplierO.FindString, vbLf)
        SaveScopeTB(txtFileData, mat_forceanisoO, tbmat_forceaniso, mat_forceanisoO.FindString, vbLf)
        SaveScopeTB(txtFileData, mat_picmipO, tbmat_picmip, mat_picmipO.FindString, vbLf)
        SaveScopeTB(txtFileData, dvs_enableO, tbdvs_enable, dvs_enableO.FindString, vbLf)
        SaveScopeTB(txtFileData, dvs_gpuframetime_minO, tbdvs_gpuframetime_min, dvs_gpuframetime_minO.FindString, vbLf)
        SaveScopeTB(txtFileData, dvs_gpuframetime_maxO, tbdvs_gpuframetime_max, dvs_gpuframetime_maxO.FindString, vbLf)
        SaveScopeTB(txtFileData, r_lod_switch_scaleO, tbr_lod_switch_scale, r_lod_switch_scaleO.FindString, vbLf)
        SaveScopeTB(txtFileData, mat_antialias_modeO, tbmat_antialias_mode, mat_antialias_modeO.FindString, vbLf)
        SaveScopeTB(txtFileData, csm_enabledO, tbcsm_enabled, csm_enabledO.FindString, vbLf)
        SaveScopeTB(txtFileData, csm_coverageO, tbcsm_coverage, csm_coverageO.FindString, vbLf)
        SaveScopeTB(txtFileData, csm_cascade_resO, tbcsm_cascade_res, csm_cascade_resO.FindString, vbLf)
        SaveScopeTB(txtFileData, fadeDistScaleO, tbfadeDistScale, fadeDistScaleO.FindString, vbLf)
        ' The file on disk is not changed here. Only Save writes it.
        tbOutput.Text = txtFileData
        lblStatus.Text = "STATUS: Settings outputted."

    End Sub

    ''' <summary>
    ''' Save writes whatever tbOutput holds, so any manual edits in that box are saved as well.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click


        If FilePath <> "" Then
            ' An empty output box means Output has not been run. Writing it would empty the file.
            If tbOutput.Text <> "" Then
                removereadonly(FilePath)
                ' The whole file is overwritten with the output text.
                Dim objWriter As New System.IO.StreamWriter(FilePath)
                objWriter.Write(tbOutput.Text)
                objWriter.Close()
                addreadonly(FilePath)
                lblStatus.Text = "STATUS: SAVED!"
            Else
                MsgBox("Textbox is empty. Click Output button first.")
            End If
        Else
            MsgBox(FileName & " not found.")

        End If

    End Sub

    Private Sub llBELVILOR_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llBELVILOR.LinkClicked
        ' Opens the page with the system's default handler.
        Process.Start("https://videos.example/channel/tweaks")
    End Sub
End Class
