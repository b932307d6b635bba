Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click

        'Browse for input file.
        With OpenFileDialog1
            .Title = "import File Dialog"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyComputer)
            .Filter = "Text File (*.txt)|*.txt"
            .RestoreDirectory = True
            .FileName = ""
        End With

        'Open file.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName <> "" Then
                Dim objreader As New System.IO.StreamReader(OpenFileDialog1.FileName)
                Dim TabControlName As String = "" ' name of tab in v4 format
                Dim MyInput, ControlName, Value As String
                Dim Index1, Index2 As Integer
                Do While objreader.Peek() >= 0
                    MyInput = objreader.ReadLine()
                    Index1 = InStr(1, MyInput, "(") ' get index of opening bracket
                    ' A new-style line also holds its value in square brackets.
                    If Index1 > 0 And InStr(MyInput, "]") > InStr(MyInput, "[") Then ' new style format was found
                        Index2 = InStr(1, MyInput, ")") ' index of closing bracket
                        ' Mid is 1-based. For "(txtA)[5]", Index1 is 1 and Index2 is 6, so
                        ' Mid(MyInput, 2, 4) gives "txtA".
                        ControlName = Mid(MyInput, Index1 + 1, Index2 - Index1 - 1) ' control name
                        Index1 = InStr(1, MyInput, "[") ' index of opening square bracket
                        Index2 = InStr(1, MyInput, "]") ' index of closing square bracket
                        Value = Mid(MyInput, Index1 + 1, Index2 - Index1 - 1) ' value
                        ' Set control value 
                        Dim ctrls As Object = Controls.Find(ControlName, True)
                        ' Find also searches nested controls, and only the first match receives
                        ' the value.
                        If ctrls.Length Then
                            If ctrls(0).name <> Nothing Then
                                ctrls(0).text = Value
                                ' Skips old_format, so a line already applied to a control is not
                                ' passed on.
                                GoTo GetNext
                            End If
                        End If
                    End If
                    ' Reached when a line has no round brackets, no value in square brackets or
                    ' names no existing control. The square-bracket text then becomes the section
                    ' heading.
                    Index1 = InStr(1, MyInput, "[") ' index of opening square bracket
                    If Index1 > 0 Then
                        Index2 = InStr(1, MyInput, "]") ' index of closing square bracket
                        ' Without a closing bracket after it, the heading stays as it was.
                        If Index2 > Index1 Then TabControlName = Mid(MyInput, Index1 + 1, Index2 - Index1 - 1) ' Get Tab Control name
                    End If
                    ' The heading carries over, so a line without brackets is passed with the last
                    ' heading seen, or with an empty name before any heading.
                    old_format(TabControlName, MyInput) ' Not V4 of QuickParam use V3 definitions
GetNext:
                Loop
                objreader.Close()
                MsgBox("All Values loaded") ' Indicate loading complete.
            End If
        End If

    End Sub

End Class
