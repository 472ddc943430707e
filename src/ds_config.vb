Imports MySqlConnector

'Conjunto de datos de la configuración: la tabla mensajes de la base colavirtual (MariaDB).
Partial Public Class ds_config
    Inherits DataSet

    ''' <summary>
    ''' The table is made with the dataset, and the constructor adds it to Tables, so the property
    ''' and Tables hold the same instance.
    ''' </summary>
    Public ReadOnly Property mensajes As New mensajesDataTable

    Public Sub New()
        Tables.Add(mensajes)
    End Sub

    Public Class mensajesDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("mensajes")
            ' Rows not yet saved take negative ids; the database gives the real one on insert.
            Dim id As DataColumn = Columns.Add("id", GetType(Integer))
            id.AutoIncrement = True
            id.AutoIncrementSeed = -1
            id.AutoIncrementStep = -1
            ' With id as the key, a Fill done with ClearBeforeFill False updates a row that has a
            ' matching id instead of adding it a second time.
            PrimaryKey = New DataColumn() {id}
            Columns.Add("orden", GetType(Integer))
            Columns.Add("nombre", GetType(String))
            Columns.Add("texto", GetType(String))
            Columns.Add("color", GetType(Integer))
            ' Como en la base, un mensaje nuevo está activo.
            Columns.Add("estado", GetType(Boolean)).DefaultValue = True
        End Sub
    End Class
End Class

Namespace ds_configTableAdapters

    ''' <summary>
    ''' Connection and Adapter are built when first used and then reused, so every Fill and Update
    ''' goes through the same commands and connection.
    ''' </summary>
    Public Class mensajesTableAdapter
        Inherits System.ComponentModel.Component

        Private conexion As MySqlConnection
        Private cadenaUsada As String
        Private adaptador As MySqlDataAdapter

        Public Property ClearBeforeFill As Boolean = True

        ' Made from My.Settings.colavirtualConnectionString1 when first used, and again when that
        ' string has changed since.
        Public ReadOnly Property Connection As MySqlConnection
            Get
                Dim cadena As String = My.Settings.colavirtualConnectionString1
                If conexion Is Nothing OrElse cadenaUsada <> cadena Then
                    conexion = New MySqlConnection(cadena)
                    cadenaUsada = cadena
                    ' Dropping the adapter makes Adapter rebuild its commands on the new
                    ' connection; otherwise they would keep using the old one.
                    adaptador = Nothing
                End If
                Return conexion
            End Get
        End Property

        Private ReadOnly Property Adapter As MySqlDataAdapter
            Get
                ' Connection is read first, so a changed connection string has already cleared
                ' adaptador before the check below.
                Dim cn As MySqlConnection = Connection
                If adaptador Is Nothing Then
                    adaptador = New MySqlDataAdapter("SELECT id, orden, nombre, texto, color, estado FROM mensajes", cn)
                    adaptador.InsertCommand = New MySqlCommand("INSERT INTO mensajes (orden, nombre, texto, color, estado) VALUES (@orden, @nombre, @texto, @color, @estado); SELECT LAST_INSERT_ID() AS id", cn)
                    ' The row of LAST_INSERT_ID is copied back into the inserted row, so a new
                    ' row's temporary id of -1 is replaced by the id the database gave it, for
                    ' example 17.
                    adaptador.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
                    adaptador.UpdateCommand = New MySqlCommand("UPDATE mensajes SET orden = @orden, nombre = @nombre, texto = @texto, color = @color, estado = @estado WHERE id = @id", cn)
                    adaptador.DeleteCommand = New MySqlCommand("DELETE FROM mensajes WHERE id = @id", cn)
                    ' Each parameter takes its value from the row column named in SourceColumn, so
                    ' insert and update can share the same five value parameters.
                    For Each cmd As MySqlCommand In {adaptador.InsertCommand, adaptador.UpdateCommand}
                        For Each columna As String In {"orden", "nombre", "texto", "color", "estado"}
                            cmd.Parameters.Add(New MySqlParameter With {.ParameterName = "@" & columna, .SourceColumn = columna})
                        Next
                    Next
                    For Each cmd As MySqlCommand In {adaptador.UpdateCommand, adaptador.DeleteCommand}
                        ' The Original version is used, so an update or delete finds the row by
                        ' the id it had when it was read.
                        cmd.Parameters.Add(New MySqlParameter With {.ParameterName = "@id", .SourceColumn = "id", .SourceVersion = DataRowVersion.Original})
                    Next
                End If
                Return adaptador
            End Get
        End Property

        Public Function Fill(ByVal dataTable As ds_config.mensajesDataTable) As Integer
            ' Clearing also discards any changes not yet saved in the table.
            If ClearBeforeFill Then dataTable.Clear()
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal filas As DataRow()) As Integer
            ' For each row, the command used depends on its RowState: insert for added rows,
            ' update for modified rows and delete for deleted rows.
            Return Adapter.Update(filas)
        End Function
    End Class

    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property mensajesTableAdapter As mensajesTableAdapter

        ' Saves the added, then the changed, then the deleted rows, and returns how many were saved.
        Public Function UpdateAll(ByVal dataSet As ds_config) As Integer
            Dim total As Integer = 0
            ' Added rows are saved first, so they have their real ids before the later passes run.
            ' Deleted rows can only be reached through the Deleted state.
            For Each estado As DataViewRowState In {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
                Dim filas As DataRow() = dataSet.mensajes.Select("", "", estado)
                ' mensajesTableAdapter must be assigned before this runs. A state with no rows is
                ' skipped.
                If filas.Length > 0 Then total += mensajesTableAdapter.Update(filas)
            Next
            Return total
        End Function
    End Class

End Namespace
