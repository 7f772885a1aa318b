''' <summary>
''' Gestor de SMS: the messages kept in the SMS table (emisor, TextMSG, Estado "No leído"/"Leído").
''' </summary>
Public Class GestorSMS

    Private Sub GestorSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cargar_SMS()
    End Sub

    ''' <summary>
    ''' Rebuilds ListaSMS from the SMS table: it clears the list first, so a reload never duplicates
    ''' items, then adds one item per row with emisor as its text and TextMSG and Estado as
    ''' subitems.
    ''' </summary>
    Private Sub Cargar_SMS()
        Dim rsS As New ADODB.Recordset
        Dim itm As ListViewItem
        ListaSMS.Items.Clear()
        rsS.Open("Select * from SMS", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Do While Not rsS.EOF
            ' Appending "" turns a NULL field into an empty string, so the items never receive
            ' DBNull.
            itm = ListaSMS.Items.Add(rsS.Fields("emisor").Value & "")
            itm.SubItems.Add(rsS.Fields("TextMSG").Value & "")
            itm.SubItems.Add(rsS.Fields("Estado").Value & "")
            rsS.MoveNext()
        Loop
        rsS.Close()
    End Sub

    ''' <summary>
    ''' Re-reads the whole table, which picks up rows added since the form loaded.
    ''' </summary>
    Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click
        Cargar_SMS()
    End Sub
End Class
