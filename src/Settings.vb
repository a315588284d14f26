Imports System.IO

''' <summary>
''' Edits the three lines of Settings.cdbs: Load fills the controls from the file, which must hold
''' at least three lines, and OK writes them back, refusing an empty folder box unless the first box
''' is ticked.
''' </summary>
Public Class Settings
    'Settings.cdbs: line 1 use the Snippets folder beside the program, line 2 the snippets
    'folder otherwise, line 3 autosave.
    Dim SettingsFile As String = Application.StartupPath & "\Settings.cdbs"

    Private Sub Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Lines() As String = File.ReadAllLines(SettingsFile)
        ' Line text such as "True" converts implicitly to the check state, and the Booleans go
        ' back to the file as the same text.
        CheckBox1.Checked = Lines(0)
        TextBox1.Text = Lines(1)
        CheckBox2.Checked = Lines(2)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If CheckBox1.Checked = False AndAlso TextBox1.Text = "" Then
            Label2.Text = "Please enter a snippets folder."
            Exit Sub
        End If
        File.WriteAllLines(SettingsFile, New String() {CheckBox1.Checked, TextBox1.Text, CheckBox2.Checked})
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
