' Lets the user build two paired lists from files picked in File1 under the application's
' Carpetas\Sellos folder: List1 holds full paths and List2 bare file names, matched by index. On
' load both lists are filled line by line from configuraciones\sellosURL.txt and sellos.txt.
' Command2 writes them back one item per line, and Command1 removes the selected pair from both.
' Selecting in List2 drives List1's selection and scroll position so the pair stays aligned, while
' the j flag stops List1's handler from re-entering itself.
Option Strict Off
Option Explicit On

Imports System.IO
Friend Class Form3
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set while List1's handler is changing the selection, so the SelectedIndexChanged event
    ''' raised by that change returns without acting.
    ''' </summary>
    Dim j As Boolean
    Dim k As Boolean
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        ' Only List2's selection is checked; List1's selected index must equal it, which List2's
        ' handler maintains, and the same index is removed from both so paths and names stay
        ' paired.
        If Not (List2.SelectedIndex = -1) Then
            List1.Items.RemoveAt(List1.SelectedIndex)
            List2.Items.RemoveAt(List2.SelectedIndex)
        End If
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim auxi As Object, x As Short
        Dim RTeclas$
        RTeclas = My.Application.Info.DirectoryPath
        ' Opening for Input first means a missing file raises an error before that file is
        ' truncated; the values read here are discarded.
        FileOpen(1, RTeclas & "\configuraciones\sellos.txt", OpenMode.Input)
        Do While Not EOF(1)
            Input(1, auxi)
        Loop
        FileClose(1)
        ' Opening for Output and closing at once empties the file, so the Append pass below writes
        ' only the current list items, one per line.
        FileOpen(1, RTeclas & "\configuraciones\sellos.txt", OpenMode.Output)
        FileClose(1)
        FileOpen(1, RTeclas & "\configuraciones\sellos.txt", OpenMode.Append)
        For x = 0 To List2.Items.Count - 1
            PrintLine(1, Microsoft.VisualBasic.Compatibility.VB6.Support.GetItemString(List2, x))
        Next x
        FileClose(1)
        FileOpen(1, RTeclas & "\configuraciones\sellosURL.txt", OpenMode.Input)
        Do While Not EOF(1)
            Input(1, auxi)
        Loop
        FileClose(1)
        FileOpen(1, RTeclas & "\configuraciones\sellosURL.txt", OpenMode.Output)
        FileClose(1)
        FileOpen(1, RTeclas & "\configuraciones\sellosURL.txt", OpenMode.Append)
        For x = 0 To List1.Items.Count - 1
            PrintLine(1, Microsoft.VisualBasic.Compatibility.VB6.Support.GetItemString(List1, x))
        Next x
        FileClose(1)
    End Sub

    Private Sub File1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.SelectedIndexChanged
        ' Each pick appends to both lists together, keeping full path and file name at the same
        ' index; picking the same file again adds a duplicate pair.
        List1.Items.Add(File1.Path & "\" & File1.FileName)
        List2.Items.Add(File1.FileName)
    End Sub
    Private Sub File2_Click()
    End Sub

    Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RTeclas As String = My.Application.Info.DirectoryPath
        Dim ubicacion As String = RTeclas & "\Carpetas\Sellos"
        File1.Path = ubicacion
        List1.Items.Clear()
        ' Each line becomes one item, sellosURL.txt into List1 and sellos.txt into List2, so both
        ' files need the same number of lines for the lists to stay paired.
        FileOpen(1, RTeclas & "\configuraciones\sellosURL.txt", OpenMode.Input)
        Dim line As String
        Do While Not EOF(1)
            line = LineInput(1)
            List1.Items.Add(line)
        Loop
        FileClose(1)
        List2.Items.Clear()
        FileOpen(1, RTeclas & "\configuraciones\sellos.txt", OpenMode.Input)
        Do While Not EOF(1)
            line = LineInput(1)
            List2.Items.Add(line)
        Loop
        FileClose(1)
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
        ' Clicking List1 resets its selection to List2's, so List2 alone decides the selected
        ' pair; the flag stops the event raised by this assignment from running the body again.
        If j = False Then
            j = True
            List1.SelectedIndex = List2.SelectedIndex
            List1.TopIndex = List2.TopIndex
            j = False
        End If
    End Sub
    Private Sub List1_Scroll()
        List1.TopIndex = List2.TopIndex
    End Sub

    Private Sub List2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List2.SelectedIndexChanged
        If k = False Then
            k = True
            ' Copies List2's selected index and first visible row into List1, so clicking a file
            ' name highlights and scrolls to its full path.
            List1.SelectedIndex = List2.SelectedIndex
            List1.TopIndex = List2.TopIndex
            k = False
        End If
    End Sub
    Private Sub List2_Scroll()
        List1.TopIndex = List2.TopIndex
    End Sub
End Class
