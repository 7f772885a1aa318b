''' <summary>
''' The files import this module beside the program's own BaseDeDatos. It holds no connection:
''' the exit save and the play log (Form1.9.vb) use the one the program opens in Cargar_DB.
''' </summary>
Public Module BaseDeDatos
End Module
