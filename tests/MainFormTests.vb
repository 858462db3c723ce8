''' <summary>
''' Each test lays a videoconfig.txt under a temporary USERPROFILE, shows the real MainForm so
''' that its Load reads the file, and presses the form's own controls.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' Names, FileValues and BoxValues share one order, so index i pairs a setting with its file
    ''' value and its box; all thirteen file values differ, so a value landing in the wrong box
    ''' fails the compare.
    ''' </summary>
    Shared ReadOnly Names As String() = {"cl_particle_fallback_base", "cl_particle_fallback_multiplier", "mat_forceaniso", "mat_picmip", "dvs_enable", "dvs_gpuframetime_min", "dvs_gpuframetime_max", "r_lod_switch_scale", "mat_antialias_mode", "csm_enabled", "csm_coverage", "csm_cascade_res", "fadeDistScale"}
    Shared ReadOnly FileValues As String() = {"5", "6", "7", "8", "9", "10", "11", "0.5", "13", "14", "15", "256", "0.900000"}

    ''' <summary>
    ''' Each test instance gets a fresh random directory as its profile root, and Dispose deletes
    ''' it.
    ''' </summary>
    ReadOnly Home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ReadOnly FilePath As String = Path.Combine(Home, "Saved Games", "Respawn", "Apex", "local", "videoconfig.txt")
    Dim Form As MainForm

    ' The longer key that starts like setting.mat_picmip comes first, so only the closing quote
    ' of FindString tells them apart.
    Shared Function FileText(values As String()) As String
        ' The extra key carries 99, which no box holds, so any output that touched its line would
        ' no longer equal FileText.
        Dim text = """VideoConfig""" & vbLf & "{" & vbLf & vbTab & """setting.mat_picmip_extra""" & vbTab & vbTab & """99""" & vbLf
        For i = 0 To Names.Length - 1
            text &= vbTab & """setting." & Names(i) & """" & vbTab & vbTab & """" & values(i) & """" & vbLf
        Next
        Return text & "}" & vbLf
    End Function

    Function OpenForm(withFile As Boolean) As MainForm
        Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
        If withFile Then File.WriteAllText(FilePath, FileText(FileValues))
        ' Set before the form is built and shown, because Show runs Load, which looks up the file
        ' under this variable.
        Environment.SetEnvironmentVariable("USERPROFILE", Home)
        Form = New MainForm()
        Form.Show()
        Return Form
    End Function

    Shared Function BoxValues(f As MainForm) As String()
        ' Box order must match Names so the result compares directly with FileValues or feeds back
        ' into FileText.
        Return {f.tbcl_particle_fallback_base, f.tbcl_particle_fallback_multiplier, f.tbmat_forceaniso, f.tbmat_picmip, f.tbdvs_enable, f.tbdvs_gpuframetime_min, f.tbdvs_gpuframetime_max, f.tbr_lod_switch_scale, f.tbmat_antialias_mode, f.tbcsm_enabled, f.tbcsm_coverage, f.tbcsm_cascade_res, f.tbfadeDistScale}.Select(Function(tb) tb.Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        ' Save leaves the file read-only, and the recursive delete would fail on it without
        ' clearing that flag first.
        If File.Exists(FilePath) Then File.SetAttributes(FilePath, FileAttributes.Normal)
        Directory.Delete(Home, True)
    End Sub

    <Fact>
    Public Sub LoadFillsBoxesWithoutQuotes()
        Assert.Equal(FileValues, BoxValues(OpenForm(True)))
    End Sub

    <Fact>
    Public Sub LoadWithoutFileLeavesBoxesEmpty()
        ' With no file, Load leaves every box empty rather than failing.
        Assert.All(BoxValues(OpenForm(False)), Sub(v) Assert.Equal("", v))
    End Sub

    <Fact>
    Public Sub PresetsFillBoxesAndLeaveFile()
        OpenForm(True).DefaultToolStripMenuItem.PerformClick()
        ' The Default preset values, in Names order.
        Assert.Equal({"3", "2", "1", "2", "1", "15000", "16500", "0.6", "12", "1", "1", "512", "1.000000"}, BoxValues(Form))
        Form.LowestToolStripMenuItem.PerformClick()
        Assert.Equal({"0", "1", "0", "4", "1", "1", "1", "0.35", "0", "0", "0", "128", "0.700000"}, BoxValues(Form))
        ' Presets only change boxes; the file on disk keeps the exact text OpenForm wrote.
        Assert.Equal(FileText(FileValues), File.ReadAllText(FilePath))
    End Sub

    <Fact>
    Public Sub OutputRewritesOnlyTheSettingLinesAndRepeats()
        ' Index 3 in Names is mat_picmip, so the expected text differs from the file only on that
        ' line, while the extra key's line stays at 99.
        OpenForm(True).tbmat_picmip.Text = "3"
        Dim values = FileValues.ToArray()
        values(3) = "3"
        Dim expected = FileText(values)
        Form.btnOutput.PerformClick()
        Assert.Equal(expected, Form.tbOutput.Text)
        ' A second press must give the same text, so Output rebuilds from the file each time
        ' rather than editing its own earlier result.
        Form.btnOutput.PerformClick()
        Assert.Equal(expected, Form.tbOutput.Text)
        Assert.Equal("STATUS: Settings outputted.", Form.lblStatus.Text)
    End Sub

    ' The closer ticks only inside the message box's own loop, and closes each form but MainForm.
    <Fact>
    Public Sub OutputWithoutFileSaysNotFound()
        OpenForm(False)
        Dim boxes As New List(Of System.Windows.Forms.Form)
        ' PerformClick does not return until the dialog closes, so a 200 ms interval gives the box
        ' time to open before the closer dismisses it.
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    For Each box In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(f) f IsNot Form).ToList()
                                        boxes.Add(box)
                                        box.Close()
                                    Next
                                End Sub
        Form.btnOutput.PerformClick()
        ' Disposed right after the click so it cannot close forms in later tests.
        closer.Dispose()
        ' Exactly one extra form opened, and the output box stayed empty.
        Assert.Single(boxes)
        Assert.Equal("", Form.tbOutput.Text)
    End Sub

    ' The second round finds the file read-only from the first Save.
    <Fact>
    Public Sub SaveWritesOutputAndKeepsFileReadOnly()
        OpenForm(True)
        For Each preset In {Form.LowestToolStripMenuItem, Form.DefaultToolStripMenuItem}
            preset.PerformClick()
            Form.btnOutput.PerformClick()
            Form.lblStatus.Text = ""
            Form.btnSave.PerformClick()
            ' The saved file matches FileText built from the preset's box values, with the extra
            ' key line unchanged.
            Assert.Equal(FileText(BoxValues(Form)), File.ReadAllText(FilePath))
            Assert.True(File.GetAttributes(FilePath).HasFlag(FileAttributes.ReadOnly))
            Assert.Equal("STATUS: SAVED!", Form.lblStatus.Text)
        Next
    End Sub
End Class
