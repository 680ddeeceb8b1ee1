' Stand-in for the reporting engine's report manager: a plain replacement so the program runs, not
' a real reporting engine. It holds the named data sources and the report slots that use them.
Namespace PerpetuumSoft.Reporting.Components

    ''' <summary>
    ''' Holds the data sources (by name) and the report slots that resolve them when they prepare.
    ''' </summary>
    Public Class ReportManager
        Inherits Component

        Private _DataSources As New ObjectPointerCollection(New String() {}, New Object() {})
        Private ReadOnly _Reports As New ReportSlotCollection(Me)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The named data sources.</summary>
        Public Property DataSources As ObjectPointerCollection
            Get
                Return _DataSources
            End Get
            Set(ByVal value As ObjectPointerCollection)
                _DataSources = value
            End Set
        End Property

        ''' <summary>The slots of this manager; adding a slot ties it to this manager.</summary>
        Public ReadOnly Property Reports As ReportSlotCollection
            Get
                Return _Reports
            End Get
        End Property

        ''' <summary>
        ''' Kept as given and never checked: the stand-in makes no licence key and accepts none, so
        ''' every prepared document is marked unregistered whatever this holds.
        ''' </summary>
        Public Property StringRegKey As String

    End Class

    ''' <summary>Data source objects by name, given as two arrays of the same length.</summary>
    Public Class ObjectPointerCollection

        Private ReadOnly _Objects As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal names As String(), ByVal objects As Object())
            For i As Integer = 0 To names.Length - 1
                _Objects(names(i)) = objects(i)
            Next
        End Sub

        ''' <summary>Finds the object registered under a name; False when there is none.</summary>
        Friend Function TryGetObject(ByVal name As String, ByRef value As Object) As Boolean
            Return _Objects.TryGetValue(name, value)
        End Function

    End Class

    ''' <summary>The slots of one report manager. Each slot added is tied to that manager.</summary>
    Public Class ReportSlotCollection
        Inherits Collection(Of ReportSlot)

        Private ReadOnly _Manager As ReportManager

        Friend Sub New(ByVal manager As ReportManager)
            _Manager = manager
        End Sub

        Public Sub AddRange(ByVal slots As ReportSlot())
            For Each slot As ReportSlot In slots
                Add(slot)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ReportSlot)
            MyBase.InsertItem(index, item)
            item.ReportManager = _Manager
        End Sub

    End Class

End Namespace
