''' <summary>
''' The project control of the project window: New, Open and Close Project, the panel types built
''' in the open project (the .msb symbol files of its 3DSYM folder), the widths of the selected
''' type (its &lt;width&gt;&lt;type&gt;.sif files) and its picture (&lt;type&gt;.Jpeg in SIFFILES).
''' The project's name and paths live in the product INI under the product's section.
''' </summary>
Public Class PBProject

    ''' <summary>
    ''' Each file matching this pattern in the 3DSYM folder is one built type. The list shows the
    ''' file name with its extension, and EntryType strips the extension.
    ''' </summary>
    Private Const TypeFiles As String = "*.msb"

    Private cmm As New PBComm.cComm
    ''' <summary>
    ''' The INI path and section are set only by LoadProject. Until then UpdateProject_INIFile
    ''' writes nothing.
    ''' </summary>
    Private strINIFile As String = ""
    Private strSection As String = ""
    Private strProjectName As String = ""
    Private strProjectPath As String = ""

    ''' <summary>Set by the control when the user asks to leave; the host closes its window.</summary>
    Public Property ClosePanelBuilder As Boolean
    Public Property ACAD As Boolean
    Public Property LastWidthSelected As String = ""
    Public Property CurrentSelectedType As String = ""

    Public Property ProjectName As String
        Get
            Return strProjectName
        End Get
        Set(ByVal value As String)
            ' Nothing is stored as "", and the label shows "(none)" while no project is open.
            strProjectName = If(value, "")
            lblProject.Text = "Project: " & If(strProjectName = "", "(none)", strProjectName)
        End Set
    End Property

    Public Property ProjectPath As String
        Get
            Return strProjectPath
        End Get
        Set(ByVal value As String)
            strProjectPath = If(value, "")
        End Set
    End Property

    Public ReadOnly Property the3DSym_Dir As String
        Get
            Return SubFolder("3DSYM")
        End Get
    End Property

    Public ReadOnly Property Drawings_Dir As String
        Get
            Return SubFolder("DRAWINGS")
        End Get
    End Property

    Public ReadOnly Property SIFFiles_Dir As String
        Get
            Return SubFolder("SIFFILES")
        End Get
    End Property

    Public ReadOnly Property PanelTypes As Integer
        Get
            Return lstTypesBuilt.Items.Count
        End Get
    End Property

    ''' <summary>
    ''' Returns "" while no project is open, so callers test for "" before calling Directory.Exists.
    ''' For example, "D:\Jobs\Tower" with "3DSYM" gives "D:\Jobs\Tower\3DSYM".
    ''' </summary>
    Private Function SubFolder(ByVal name As String) As String
        If strProjectPath = "" Then Return ""
        Return strProjectPath & "\" & name
    End Function

    ''' <summary>Opens the project last used with this product, as its INI section names it.</summary>
    Public Sub LoadProject(ByVal iniPath As String, ByVal iniName As String, ByVal icon As Icon)
        strINIFile = iniPath
        strSection = iniName
        ' A missing key reads as "". A path whose folder is gone is treated as no project, and
        ' this branch leaves the INI as it was.
        Dim path As String = cmm.INI_Read(strSection, "Project Path", strINIFile, "")
        If path <> "" AndAlso Directory.Exists(path) Then
            OpenProject(path)
        Else
            ProjectName = ""
            ProjectPath = ""
            UpdateTypeList()
        End If
    End Sub

    ''' <summary>Makes the folder a project (its 3DSYM, DRAWINGS and SIFFILES folders) and opens it.</summary>
    Public Sub NewProject(ByVal path As String)
        ' The "" entry creates the project folder itself. CreateDirectory leaves existing folders
        ' and their files alone, so an existing folder can be made a project.
        For Each folder As String In {"", "\3DSYM", "\DRAWINGS", "\SIFFILES"}
            Directory.CreateDirectory(path & folder)
        Next
        OpenProject(path)
    End Sub

    Public Sub OpenProject(ByVal path As String)
        ' Trailing separators are trimmed so GetFileName returns the last folder name instead of
        ' "". For example, "D:\Jobs\Tower\" gives the name "Tower".
        path = path.TrimEnd("\"c, "/"c)
        ProjectPath = path
        ProjectName = IO.Path.GetFileName(path.Replace("\", "/"))
        ' The path and name are set first, because the INI write reads them through the properties
        ' and derived folders.
        UpdateProject_INIFile()
        UpdateTypeList()
    End Sub

    Public Sub CloseProject()
        ProjectName = ""
        ProjectPath = ""
        CurrentSelectedType = ""
        ' With the path cleared, every folder property returns "", so all five INI keys are
        ' blanked and the next LoadProject opens no project.
        UpdateProject_INIFile()
        UpdateTypeList()
    End Sub

    ''' <summary>Writes the open project's name and folders into the product INI.</summary>
    Public Sub UpdateProject_INIFile()
        If strINIFile = "" Then Exit Sub
        cmm.INI_Write(strSection, "Project Name", ProjectName, strINIFile)
        cmm.INI_Write(strSection, "Project Path", ProjectPath, strINIFile)
        cmm.INI_Write(strSection, "3DSym Path", the3DSym_Dir, strINIFile)
        cmm.INI_Write(strSection, "Drawing Path", Drawings_Dir, strINIFile)
        cmm.INI_Write(strSection, "SIF Path", SIFFiles_Dir, strINIFile)
    End Sub

    ''' <summary>Lists the types built in the project: the symbol files of its 3DSYM folder.</summary>
    Public Sub UpdateTypeList()
        lstTypesBuilt.Items.Clear()
        lstTypeWidths.Items.Clear()
        ' Widths and picture belong to the selected type, so they are cleared along with the type
        ' list.
        UpdatePicPanelType(Nothing)
        If the3DSym_Dir <> "" AndAlso Directory.Exists(the3DSym_Dir) Then
            Dim files As New List(Of String)
            For Each file As String In Directory.GetFiles(the3DSym_Dir, TypeFiles)
                files.Add(IO.Path.GetFileName(file))
            Next
            ' The list order is case-insensitive, whatever order the file system returns.
            files.Sort(StringComparer.OrdinalIgnoreCase)
            lstTypesBuilt.Items.AddRange(files.ToArray())
        End If
    End Sub

    ''' <summary>Selects the given type in the list, which shows its widths and picture.</summary>
    Public Sub UpdateUI(ByVal typeName As String)
        ' Clearing first means an empty or unmatched name leaves no row selected.
        lstTypesBuilt.ClearSelected()
        If typeName = "" Then Exit Sub
        For i As Integer = 0 To lstTypesBuilt.Items.Count - 1
            Dim item As String = lstTypesBuilt.Items(i)
            ' The match ignores case and the extension. SetSelected raises SelectedIndexChanged,
            ' and that handler shows the widths and picture.
            If String.Compare(EntryType(item), typeName, True) = 0 Then
                lstTypesBuilt.SetSelected(i, True)
                Exit For
            End If
        Next
        ' This is set to the name as passed, even when no row matched. An empty name exits before
        ' this line, so the previous value stays.
        CurrentSelectedType = typeName
    End Sub

    Public Sub UpdatePicPanelType(ByVal picture As Image)
        Dim old As Image = picPanelType.Image
        picPanelType.Image = picture
        ' The replaced image is disposed unless it is the same object, so this control owns every
        ' picture passed in.
        If old IsNot Nothing AndAlso old IsNot picture Then old.Dispose()
    End Sub

    Private Shared Function EntryType(ByVal entry As String) As String
        ' Removes the last four characters, the ".msb" extension, so "64A.msb" gives "64A". The
        ' list holds only names matched by TypeFiles, so each is long enough.
        Return entry.Remove(entry.Length - 4)
    End Function

    ''' <summary>The widths of a type are the numbers in front of its name on its .sif files.</summary>
    Private Sub ShowType(ByVal typeName As String)
        lstTypeWidths.Items.Clear()
        UpdatePicPanelType(Nothing)
        If SIFFiles_Dir = "" OrElse Not Directory.Exists(SIFFiles_Dir) Then Exit Sub
        Dim widths As New List(Of Integer)
        ' For type "64A" the pattern "*64A.sif" matches "3064A.sif". Removing the type name from
        ' its end leaves the width "30".
        For Each file As String In Directory.GetFiles(SIFFiles_Dir, "*" & typeName & ".sif")
            Dim width As String = IO.Path.GetFileNameWithoutExtension(file)
            width = width.Remove(width.Length - typeName.Length)
            ' A remainder that is empty or has any non-digit is skipped.
            If width <> "" AndAlso width.All(AddressOf Char.IsDigit) Then widths.Add(CInt(width))
        Next
        ' The sort is numeric, so 24 comes before 120. CStr then drops leading zeros, so "036" is
        ' listed as "36".
        widths.Sort()
        For Each width As Integer In widths
            lstTypeWidths.Items.Add(CStr(width))
        Next
        ' The last width chosen is kept across types. It is reselected when this type has it,
        ' otherwise the first width is chosen. Either way the width handler runs and updates
        ' LastWidthSelected.
        If lstTypeWidths.Items.Contains(LastWidthSelected) Then
            lstTypeWidths.SelectedItem = LastWidthSelected
        ElseIf lstTypeWidths.Items.Count > 0 Then
            lstTypeWidths.SelectedIndex = 0
        End If
        Dim picture As String = SIFFiles_Dir & "\" & typeName & ".Jpeg"
        If File.Exists(picture) Then
            ' The bytes are read into memory and copied into a new Bitmap, so the file is not held
            ' open. The image also does not depend on the stream after it is disposed.
            Using stream As New MemoryStream(File.ReadAllBytes(picture))
                UpdatePicPanelType(New Bitmap(Image.FromStream(stream)))
            End Using
        End If
    End Sub

    Private Sub lstTypesBuilt_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstTypesBuilt.SelectedIndexChanged
        If lstTypesBuilt.SelectedItem Is Nothing Then
            lstTypeWidths.Items.Clear()
            UpdatePicPanelType(Nothing)
            Exit Sub
        End If
        ' CurrentSelectedType follows the list, so selecting in the list and UpdateUI both keep it
        ' current.
        CurrentSelectedType = EntryType(lstTypesBuilt.SelectedItem)
        ShowType(CurrentSelectedType)
    End Sub

    Private Sub lstTypeWidths_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstTypeWidths.SelectedIndexChanged
        If lstTypeWidths.SelectedItem IsNot Nothing Then LastWidthSelected = lstTypeWidths.SelectedItem
    End Sub

    Private Function ChooseFolder(ByVal description As String, ByVal newFolder As Boolean) As String
        Using dialog As New FolderBrowserDialog
            dialog.Description = description
            dialog.ShowNewFolderButton = newFolder
            ' The dialog starts in the folder that holds the open project, so "D:\Jobs\Tower"
            ' starts at "D:\Jobs".
            If ProjectPath <> "" Then dialog.SelectedPath = IO.Path.GetDirectoryName(ProjectPath.Replace("\", "/"))
            If dialog.ShowDialog(Me) = DialogResult.OK Then Return dialog.SelectedPath
        End Using
        ' Cancel returns "", which both button handlers treat as doing nothing.
        Return ""
    End Function

    Private Sub cmdNewProject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNewProject.Click
        Dim path As String = ChooseFolder("Choose or make the folder of the new project.", True)
        If path <> "" Then NewProject(path)
    End Sub

    Private Sub cmdOpenProject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOpenProject.Click
        Dim path As String = ChooseFolder("Choose the folder of the project to open.", False)
        If path = "" Then Exit Sub
        ' Open requires an existing 3DSYM folder. New has no such check because NewProject creates
        ' the folders.
        If Not Directory.Exists(path & "\3DSYM") Then
            MsgBox("""" & path & """ is not a project folder: it has no 3DSYM folder.", MsgBoxStyle.Exclamation, "  Open Project")
            Exit Sub
        End If
        OpenProject(path)
    End Sub

    Private Sub cmdCloseProject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCloseProject.Click
        CloseProject()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' Only the flag is set. The window itself is closed by the host.
        ClosePanelBuilder = True
    End Sub

End Class
