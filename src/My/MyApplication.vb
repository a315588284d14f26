' Handles exceptions that escape the application by building a plain-text diagnostic report and
' showing it inside the main form instead of exiting. The report holds product details, the
' program's own assemblies in sorted order, operating system and memory figures formatted by
' FormatBytes, and then the exception text. The filled error control is docked over the main
' form's contents.
Imports System.Environment
Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim err_form As New ErrorHandles
        With err_form.TextBox1
            .AppendText("Product Name:      " & My.Application.Info.ProductName & vbNewLine)
            .AppendText("Product Version:   " & My.Application.Info.Version.ToString & vbNewLine)

            'Loaded Assemblies
            Dim asms As New List(Of System.Reflection.Assembly)
            ' Copied into a List so it can be sorted with AsmComparer.
            For Each asm As System.Reflection.Assembly In My.Application.Info.LoadedAssemblies
                asms.Add(asm)
            Next
            Dim comp As New AsmComparer
            asms.Sort(comp) 'sort
            .AppendText(vbNewLine)
            For Each asm As System.Reflection.Assembly In asms
                ' IsDynamic is tested first because dynamic assemblies have no file location.
                ' OrElse then keeps an empty Location away from GetDirectoryName. Only assemblies
                ' in the application's own folder are listed, with paths compared
                ' case-insensitively.
                If asm.IsDynamic OrElse asm.Location = "" OrElse System.IO.Path.GetDirectoryName(asm.Location).ToUpper <> My.Application.Info.DirectoryPath.ToUpper Then Continue For
                ' The main executable itself is left out of the list.
                If asm.Location.ToUpper = My.Forms.Main.EXEPath.ToUpper Then Continue For
                .AppendText("Loaded Assembly:   " & asm.ToString & vbNewLine)
            Next

            .AppendText(vbNewLine)

            'OS Info
            .AppendText("OS Name:       " & My.Computer.Info.OSFullName & vbNewLine)
            .AppendText("OS Version:    " & My.Computer.Info.OSVersion & vbNewLine)
            .AppendText("OS Platform:       " & IIf(System.Environment.Is64BitOperatingSystem, "x64", "x86") & vbNewLine)
            .AppendText("Physical Memory:   " & FormatBytes(My.Computer.Info.AvailablePhysicalMemory) & " / " & _
                        FormatBytes(My.Computer.Info.TotalPhysicalMemory) & " (Free / Total)" & vbNewLine)
            .AppendText("Virtual Memory:    " & FormatBytes(My.Computer.Info.AvailableVirtualMemory) & " / " & _
                        FormatBytes(My.Computer.Info.TotalVirtualMemory) & " (Free / Total)" & vbNewLine)
            .AppendText(vbNewLine)
            .AppendText("Error Output:" & vbNewLine)
            .AppendText(e.Exception.ToString)
            .AppendText(vbNewLine)

            .AppendText(vbNewLine)
            .AppendText("[Hey, if you understand this error (and can fix it), just send the solution to us so we can work right away]")
        End With
        ' Keeps the application running so the report can be read in place.
        e.ExitApplication = False
        err_form.Size = My.Forms.Main.Size
        My.Forms.Main.Controls.Add(err_form)
        err_form.Dock = DockStyle.Fill
        ' Docked to fill and raised above the form's other controls so the report covers them.
        err_form.BringToFront()
    End Sub

    Private Function FormatBytes(ByVal bytes As Long) As String 'formats bytes into a human-readable format
        ' The thresholds are decimal but the divisors are binary. For example, 1500 bytes becomes
        ' 1500/1024, shown as 1.46KB, while 999 bytes stays 999B.
        If bytes < 1000 Then
            Return bytes & "B"
        ElseIf bytes < 1000000 Then
            Return FormatNumber(bytes / 1024.0, 2) & "KB"
        ElseIf bytes < 1000000000 Then
            Return FormatNumber(bytes / 1048576.0, 2) & "MB"
        Else
            Return FormatNumber(bytes / 1073741824.0, 2) & "GB"
        End If
    End Function

End Class
End Namespace
