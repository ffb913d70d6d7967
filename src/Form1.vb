Option Strict Off
Option Explicit On
Friend Class Form1
	Inherits System.Windows.Forms.Form
	Dim i As Short
	Dim savlat As Double
	Dim dlat As Double
	Dim elat As Double
	Dim elon As Double
	Dim dlon As Double
	Dim savlon As Double
	Dim blen As Double
	Dim kdeg2rad As Double
	Dim alen As Double
	Dim qlen As Double
	Dim l As Integer
	Dim nop As Short
	Dim d1 As String
    Dim pfile As String
    Dim gfile As String
    Dim pl As String
    Dim filenop As Short
    Dim olen As Double
    Dim ii As Short
    Dim jj As Short
    Dim kk As Short
    Dim dname As String
    Dim fstem As String
    Dim ename As String

	<System.STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(My.Forms.Form1)
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim TheFiles() As String

        gfile = getfile()
		If gfile = "" Then Exit Sub

		ii = 0
		jj = 0
		' jj ends at the last directory separator, which marks where the file name starts.
		Do While ii <> Len(gfile)
			ii = ii + 1
			If Mid(gfile, ii, 1) = IO.Path.DirectorySeparatorChar Then jj = ii 'find where dir begins
			If Mid(gfile, ii, 1) = "." Then kk = ii 'find where extension begins
		Loop 
		If jj = 0 Then
            fstem = ""
        Else
            ' This keeps the trailing separator: "C:\data\a.txt" gives "C:\data\".
            fstem = Microsoft.VisualBasic.Left(gfile, jj)
        End If

        Text5.Text = gfile
        ' Repaint so the chosen path shows before the program dialog opens.
        Me.Refresh()
        ename = getefile()
        If ename = "" Then
            ' With no program picked, the literal text %1% is written in its place.
            ename = "%1%"
        Else
            ' Quotes keep a program path with spaces as one item.
            ename = ControlChars.Quote + ename + ControlChars.Quote
        End If
        l = 0
        pfile = fstem & "cms.bat"
        filenop = FreeFile()

        ' Output mode replaces any existing cms.bat. The script already exists when the folder is
        ' listed, so a ".bat" sample lists cms.bat too.
        FileOpen(filenop, pfile, OpenMode.Output)
        TheFiles = System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(gfile))
		'Loop through the files
		For Each d1 In TheFiles
			' Extensions are compared, ignoring case, so "a.JPG" matches "b.jpg" but "x.html"
			' does not match "y.xhtml". The sample file itself always matches.
			If LCase(System.IO.Path.GetExtension(d1)) = LCase(System.IO.Path.GetExtension(gfile)) Then
				l = l + 1
                pl = ename + " " + TextBox1.Text + " " + ControlChars.Quote + d1 + ControlChars.Quote + " " + TextBox2.Text
                PrintLine(filenop, pl)
                Text5.Text = Text5.Text + vbCrLf + pl

			End If
		Next
		FileClose(filenop)
		Text5.Text = Text5.Text + vbCrLf + CStr(l) + " files selected"
		Me.Refresh()
	End Sub

    Public Function getfile() As String
        ' Open file to read from
        On Error GoTo Err_getfile
        dlgFileOpen.Title = "Open file of types to list"
        dlgFileOpen.DefaultExt = "*.*"
        dlgFileOpen.Filter = "All files (*.*)|*.*"
        ' On cancel or a missing path this returns "", which the caller treats as no choice.
        If dlgFileOpen.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            getfile = ""
            Exit Function
        End If
        gfile = dlgFileOpen.FileName 'get file path if valid
        If Not IO.File.Exists(gfile) Then
            getfile = ""
            Exit Function
        End If
        getfile = gfile
        Exit Function

Err_getfile:
        getfile = ""
        Exit Function
    End Function

    Public Function getefile() As String
        ' Open file to read from
        On Error GoTo Err_getefile

        dlgeFileOpen.Title = "Open EXE file to run"
        dlgeFileOpen.DefaultExt = "*.exe"
        dlgeFileOpen.Filter = "exe files (*.exe)|*.exe"
        If dlgeFileOpen.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            getefile = ""
            Exit Function
        End If
        ename = dlgeFileOpen.FileName 'get program file path if valid
        If Not IO.File.Exists(ename) Then
            getefile = ""
            Exit Function
        End If
        getefile = ename
        Exit Function

Err_getefile:
        getefile = ""
        Exit Function
    End Function

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles command2.Click
		Me.Close()
	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text5.Text = ""
	End Sub
End Class
