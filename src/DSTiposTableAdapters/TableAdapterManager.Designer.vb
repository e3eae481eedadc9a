Option Strict Off
Option Explicit On

Namespace DSTiposTableAdapters
    
    '''<summary>
    '''TableAdapterManager es responsable de coordinar y organizar las actualizaciones de los datos 
    '''de las tablas de un origen de datos en el orden correcto.
    '''</summary>
  <System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.ComponentModel.ToolboxItem(true),  _
   System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerDesigner, Microso"& _
  "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3"& _
  "a"),  _
   System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
  Public Class TableAdapterManager
    Inherits System.ComponentModel.Component
    
    Private _updateOrder As UpdateOrderOption
    
    Private _tiposTableAdapter As tiposTableAdapter
    
    Private _backupDataSetBeforeUpdate As Boolean
    
    Private _connection As System.Data.IDbConnection
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property UpdateOrder() As UpdateOrderOption
        Get
            Return Me._updateOrder
        End Get
        Set
            Me._updateOrder = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, M"& _
      "icrosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f1"& _
      "1d50a3a", "System.Drawing.Design.UITypeEditor")>  _
    Public Property tiposTableAdapter() As tiposTableAdapter
        Get
            Return Me._tiposTableAdapter
        End Get
        Set
            Me._tiposTableAdapter = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property BackupDataSetBeforeUpdate() As Boolean
        Get
            Return Me._backupDataSetBeforeUpdate
        End Get
        Set
            Me._backupDataSetBeforeUpdate = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false)>  _
    Public Property Connection() As System.Data.IDbConnection
        Get
            If (Not (Me._connection) Is Nothing) Then
                Return Me._connection
            End If
            If ((Not (Me._tiposTableAdapter) Is Nothing)  _
                        AndAlso (Not (Me._tiposTableAdapter.Connection) Is Nothing)) Then
                Return Me._tiposTableAdapter.Connection
            End If
            Return Nothing
        End Get
        Set
            Me._connection = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property TableAdapterInstanceCount() As Integer
        Get
            Dim count As Integer = 0
            If (Not (Me._tiposTableAdapter) Is Nothing) Then
                count = (count + 1)
            End If
            Return count
        End Get
    End Property
    
    '''<summary>
    '''Actualizar las filas de datos de edición en el orden correcto.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function UpdateUpdatedRows(ByVal dataSet As DSTipos, ByVal allChangedRows As System.Collections.Generic.List(Of System.Data.DataRow), ByVal allAddedRows As System.Collections.Generic.List(Of System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._tiposTableAdapter) Is Nothing) Then
            Dim updatedRows() As System.Data.DataRow = dataSet.tipos.Select(Nothing, Nothing, System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._tiposTableAdapter.Update(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Insertar las filas de datos de adición en el orden correcto.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function UpdateInsertedRows(ByVal dataSet As DSTipos, ByVal allAddedRows As System.Collections.Generic.List(Of System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._tiposTableAdapter) Is Nothing) Then
            Dim addedRows() As System.Data.DataRow = dataSet.tipos.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._tiposTableAdapter.Update(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Eliminar filas de datos en el orden correcto.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function UpdateDeletedRows(ByVal dataSet As DSTipos, ByVal allChangedRows As System.Collections.Generic.List(Of System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._tiposTableAdapter) Is Nothing) Then
            Dim deletedRows() As System.Data.DataRow = dataSet.tipos.Select(Nothing, Nothing, System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._tiposTableAdapter.Update(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Quitar las filas insertadas que se convierten en filas actualizadas después de llamar primero a TableAdapter.Update(filas insertadas)
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function GetRealUpdatedRows(ByVal updatedRows() As System.Data.DataRow, ByVal allAddedRows As System.Collections.Generic.List(Of System.Data.DataRow)) As System.Data.DataRow()
        If ((updatedRows Is Nothing)  _
                    OrElse (updatedRows.Length < 1)) Then
            Return updatedRows
        End If
        If ((allAddedRows Is Nothing)  _
                    OrElse (allAddedRows.Count < 1)) Then
            Return updatedRows
        End If
        Dim realUpdatedRows As System.Collections.Generic.List(Of System.Data.DataRow) = New System.Collections.Generic.List(Of System.Data.DataRow)
        Dim i As Integer = 0
        Do While (i < updatedRows.Length)
            Dim row As System.Data.DataRow = updatedRows(i)
            If (allAddedRows.Contains(row) = false) Then
                realUpdatedRows.Add(row)
            End If
            i = (i + 1)
        Loop
        Return realUpdatedRows.ToArray
    End Function
    
    '''<summary>
    '''Actualizar todas las tablas en DSTipos.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overridable Function UpdateAll(ByVal dataSet As DSTipos) As Integer
        If (dataSet Is Nothing) Then
            Throw New System.ArgumentNullException("dataSet")
        End If
        If (dataSet.HasChanges = false) Then
            Return 0
        End If
        If ((Not (Me._tiposTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchTableAdapterConnection(Me._tiposTableAdapter.Connection) = false)) Then
            Throw New System.ArgumentException("Todos los TableAdapters administrados por un TableAdapterManager deben usar la "& _
                    "misma cadena de conexión.")
        End If
        Dim workConnection As System.Data.IDbConnection = Me.Connection
        If (workConnection Is Nothing) Then
            Throw New System.ApplicationException("TableAdapterManager no contiene información de conexión. Establezca cada propiedad T"& _
                    "ableAdapterManager TableAdapter en una instancia TableAdapter válida.")
        End If
        Dim workConnOpened As Boolean = false
        If ((workConnection.State And System.Data.ConnectionState.Broken)  _
                    = System.Data.ConnectionState.Broken) Then
            workConnection.Close
        End If
        If (workConnection.State = System.Data.ConnectionState.Closed) Then
            workConnection.Open
            workConnOpened = true
        End If
        Dim workTransaction As System.Data.IDbTransaction = workConnection.BeginTransaction
        If (workTransaction Is Nothing) Then
            Throw New System.ApplicationException("La transacción no puede comenzar. La conexión de datos actual no es compatible con l"& _
                    "as transacciones o el estado actual no permite que comience la transacción.")
        End If
        Dim allChangedRows As System.Collections.Generic.List(Of System.Data.DataRow) = New System.Collections.Generic.List(Of System.Data.DataRow)
        Dim allAddedRows As System.Collections.Generic.List(Of System.Data.DataRow) = New System.Collections.Generic.List(Of System.Data.DataRow)
        Dim adaptersWithAcceptChangesDuringUpdate As System.Collections.Generic.List(Of System.Data.Common.DataAdapter) = New System.Collections.Generic.List(Of System.Data.Common.DataAdapter)
        Dim revertConnections As System.Collections.Generic.Dictionary(Of Object, System.Data.IDbConnection) = New System.Collections.Generic.Dictionary(Of Object, System.Data.IDbConnection)
        Dim result As Integer = 0
        Dim backupDataSet As System.Data.DataSet = Nothing
        If Me.BackupDataSetBeforeUpdate Then
            backupDataSet = New System.Data.DataSet
            backupDataSet.Merge(dataSet)
        End If
        Try 
            '---- Preparar para actualizaciones -----------
            '
            If (Not (Me._tiposTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._tiposTableAdapter, Me._tiposTableAdapter.Connection)
                Me._tiposTableAdapter.Connection = CType(workConnection,System.Data.SqlClient.SqlConnection)
                Me._tiposTableAdapter.Transaction = CType(workTransaction,System.Data.SqlClient.SqlTransaction)
                If Me._tiposTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                    Me._tiposTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._tiposTableAdapter.Adapter)
                End If
            End If
            '
            '---- Realizar actualizaciones reales ----------
            '
            If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
            Else
                result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
            End If
            result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
            '
            '---- Confirmar actualizaciones ----------------
            '
            workTransaction.Commit
            If (0 < allAddedRows.Count) Then
                Dim rows((allAddedRows.Count) - 1) As System.Data.DataRow
                allAddedRows.CopyTo(rows)
                Dim i As Integer = 0
                Do While (i < rows.Length)
                    Dim row As System.Data.DataRow = rows(i)
                    row.AcceptChanges
                    i = (i + 1)
                Loop
            End If
            If (0 < allChangedRows.Count) Then
                Dim rows((allChangedRows.Count) - 1) As System.Data.DataRow
                allChangedRows.CopyTo(rows)
                Dim i As Integer = 0
                Do While (i < rows.Length)
                    Dim row As System.Data.DataRow = rows(i)
                    row.AcceptChanges
                    i = (i + 1)
                Loop
            End If
        Catch ex As System.Exception
            workTransaction.Rollback
            '---- Reversión ------------------
            '
            If Me.BackupDataSetBeforeUpdate Then
                Global.System.Diagnostics.Debug.Assert((Not (backupDataSet) Is Nothing))
                dataSet.Clear
                dataSet.Merge(backupDataSet)
            Else
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        row.SetAdded
                        i = (i + 1)
                    Loop
                End If
            End If
            Throw ex
        Finally
            If workConnOpened Then
                workConnection.Close
            End If
            If (Not (Me._tiposTableAdapter) Is Nothing) Then
                Me._tiposTableAdapter.Connection = CType(revertConnections(Me._tiposTableAdapter),System.Data.SqlClient.SqlConnection)
                Me._tiposTableAdapter.Transaction = Nothing
            End If
            If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As System.Data.Common.DataAdapter
                adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                Dim i As Integer = 0
                Do While (i < adapters.Length)
                    Dim adapter As System.Data.Common.DataAdapter = adapters(i)
                    adapter.AcceptChangesDuringUpdate = true
                    i = (i + 1)
                Loop
            End If
        End Try
        Return result
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overridable Sub SortSelfReferenceRows(ByVal rows() As System.Data.DataRow, ByVal relation As System.Data.DataRelation, ByVal childFirst As Boolean)
        System.Array.Sort(Of System.Data.DataRow)(rows, New SelfReferenceComparer(relation, childFirst))
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overridable Function MatchTableAdapterConnection(ByVal inputConnection As System.Data.IDbConnection) As Boolean
        If (Not (Me._connection) Is Nothing) Then
            Return true
        End If
        If ((Me.Connection Is Nothing)  _
                    OrElse (inputConnection Is Nothing)) Then
            Return true
        End If
        If String.Equals(Me.Connection.ConnectionString, inputConnection.ConnectionString, System.StringComparison.Ordinal) Then
            Return true
        End If
        Return false
    End Function
    
    '''<summary>
    '''Comparador de actualización de autorreferencia
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Class SelfReferenceComparer
        Inherits Object
        Implements System.Collections.Generic.IComparer(Of System.Data.DataRow)
        
        Private _relation As System.Data.DataRelation
        
        Private _childFirst As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal relation As System.Data.DataRelation, ByVal childFirst As Boolean)
            MyBase.New
            Me._relation = relation
            If childFirst Then
                Me._childFirst = -1
            Else
                Me._childFirst = 1
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Function GetRoot(ByVal row As System.Data.DataRow, ByRef distance As Integer) As System.Data.DataRow
            Global.System.Diagnostics.Debug.Assert((Not (row) Is Nothing))
            Dim root As System.Data.DataRow = row
            distance = 0

            Dim traversedRows As System.Collections.Generic.IDictionary(Of System.Data.DataRow, System.Data.DataRow) = New System.Collections.Generic.Dictionary(Of System.Data.DataRow, System.Data.DataRow)
            traversedRows(row) = row

            Dim parent As System.Data.DataRow = row.GetParentRow(Me._relation, System.Data.DataRowVersion.[Default])

            Do While ((Not (parent) Is Nothing _
                        AndAlso (traversedRows.ContainsKey(parent) = false)))
                distance = (distance + 1)
                root = parent
                traversedRows(parent) = parent
                parent = parent.GetParentRow(Me._relation, System.Data.DataRowVersion.[Default])
			
            Loop
            If (distance = 0) Then
                traversedRows.Clear
                traversedRows(row) = row
                parent = row.GetParentRow(Me._relation, System.Data.DataRowVersion.Original)

                Do While ((Not (parent) Is Nothing _
                            AndAlso (traversedRows.ContainsKey(parent) = false)))
                    distance = (distance + 1)
                    root = parent
                    traversedRows(parent) = parent
                    parent = parent.GetParentRow(Me._relation, System.Data.DataRowVersion.Original)
			
                Loop
            End If

            Return root
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Compare(ByVal row1 As System.Data.DataRow, ByVal row2 As System.Data.DataRow) As Integer Implements System.Collections.Generic.IComparer(Of System.Data.DataRow).Compare
            If Object.ReferenceEquals(row1, row2) Then
                Return 0
            End If
            If (row1 Is Nothing) Then
                Return -1
            End If
            If (row2 Is Nothing) Then
                Return 1
            End If

            Dim distance1 As Integer = 0
            Dim root1 As System.Data.DataRow = Me.GetRoot(row1, distance1)

            Dim distance2 As Integer = 0
            Dim root2 As System.Data.DataRow = Me.GetRoot(row2, distance2)

            If Object.ReferenceEquals(root1, root2) Then
                Return (Me._childFirst * distance1.CompareTo(distance2))
            Else
                Global.System.Diagnostics.Debug.Assert(((Not (root1.Table) Is Nothing) _
                                AndAlso (Not (root2.Table) Is Nothing)))
                If (root1.Table.Rows.IndexOf(root1) < root2.Table.Rows.IndexOf(root2)) Then
                    Return -1
                Else
                    Return 1
                End If
            End If
            
        End Function
    End Class
    
    '''<summary>
    '''Actualizar el orden de operaciones.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Enum UpdateOrderOption
        
        InsertUpdateDelete = 0
        
        UpdateInsertDelete = 1
    End Enum
End Class
End Namespace
