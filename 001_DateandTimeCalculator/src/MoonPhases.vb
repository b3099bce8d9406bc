''' <summary>
''' Keeps a list of MoonPhase objects in which Add and Remove touch only the list, while the DB
''' methods also insert or delete the matching MoonPhases table row and raise MoonPhasesChanged.
''' AddDB inserts the row, then reads back the newest ID and stores it on the item it just appended.
''' RemoveByIDDB turns off _notify so that the removal raises the event once, from its own loop.
''' </summary>
Public Class MoonPhases
    Inherits System.Collections.CollectionBase

    Public Sub Add(ByVal vMoonPhase As MoonPhase)
        List.Add(vMoonPhase)
    End Sub
    Public Sub AddDB(ByVal vMoonPhase As MoonPhase)
        Add(vMoonPhase)

        Dim lid As Long

        OleExecuteNoQuery(c_dbCon, _
          "INSERT INTO MoonPhases([Name],[Description],[DescriptionEx]) Values('" & _
          Replace(vMoonPhase.Name, "'", "''") & "','" & _
          Replace(vMoonPhase.Description, "'", "''") & "','" & _
          Replace(vMoonPhase.DescriptionEx, "'", "''") & "')")

        ' The largest ID in the table is taken as the new row's ID, e.g. with rows 1 to 8 the
        ' insert gives 9.
        lid = OleReturnQuery(c_dbCon, "SELECT TOP 1 [ID] FROM MoonPhases ORDER BY [ID] DESC").Rows(0).Item(0)
        Me.Item(Count - 1).ID = lid

        If _notify Then RaiseEvent MoonPhasesChanged()
    End Sub

    Public Sub Remove(ByVal index As Integer)
        ' An out-of-range index shows a message and removes nothing instead of throwing.
        If index > Count - 1 Or index < 0 Then
            MessageBox.Show("Index not valid!")
        Else
            List.RemoveAt(index)
        End If
    End Sub
    Public Sub RemoveDB(ByVal index As Integer)
        ' The row is deleted before the list item, because the ID is read from the item at this
        ' index.
        OleExecuteNoQuery(c_dbCon, "DELETE FROM MoonPhases WHERE [id]=" & Me.Item(index).ID)
        Remove(index)
        If _notify Then RaiseEvent MoonPhasesChanged()
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As MoonPhase
        Get
            Return CType(List.Item(index), MoonPhase)
        End Get
    End Property

    Public Event MoonPhasesChanged()

    ''' <summary>
    ''' Set to False only inside RemoveByIDDB, so that the event raised by RemoveDB is skipped
    ''' there.
    ''' </summary>
    Private _notify As Boolean = True

    ''' <summary>
    ''' Returns Nothing when no item has this ID.
    ''' </summary>
    Public Function GetByDBID(ByVal id As Long) As MoonPhase
        Dim i As Integer

        For i = 0 To Count - 1
            If Me.Item(i).ID = id Then
                Return Me.Item(i)
            End If
        Next

    End Function
    ''' <summary>
    ''' Returns -1 when no item matches.
    ''' </summary>
    Public Function GetIndexByDBID(ByVal id As Long) As Integer
        Dim i As Integer

        For i = 0 To Count - 1
            If Me.Item(i).ID = id Then
                Return i
            End If
        Next
        Return -1

    End Function

    Public Sub RemoveByIDDB(ByVal id As Long)
        Dim i As Integer

        ' Suppresses the event RemoveDB would raise and raises it here once. Only the first item
        ' with this ID is removed.
        _notify = False

        For i = 0 To Count - 1
            If Me.Item(i).ID = id Then
                Me.RemoveDB(i)
                RaiseEvent MoonPhasesChanged()
                Exit For
            End If
        Next

        _notify = True

    End Sub
End Class
