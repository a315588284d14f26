Imports System.IO

Public Class NewSnippet
    'List the categories, as the snippet tree shows them.
    Private Sub NewSnippet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each cat As TreeNode In Main.TreeView1.Nodes
            ListBox1.Items.Add(cat.Text)
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Without a category or a name nothing is created, as with New Category.
        If ListBox1.SelectedItem IsNot Nothing AndAlso TextBox1.Text <> "" Then
            ' Appending nothing creates an empty snippet and leaves one that already exists as it is.
            File.AppendAllText(Main.SnippetsFolder & "\" & ListBox1.SelectedItem & "\" & TextBox1.Text & ".cdbf", "")
            Main.RebuildSnippetList()
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
