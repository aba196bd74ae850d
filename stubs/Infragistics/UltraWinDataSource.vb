' Stand-in for the Infragistics WinForms controls: UltraDataSource, a band of columns with child
' bands, whose rows the caller adds and fills.
Namespace Infragistics.Win.UltraWinDataSource

    Public Class UltraDataSource
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            Band = New UltraDataBand("Band 0")
            Rows = New UltraDataRowsCollection(Band)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Band As UltraDataBand
        Public ReadOnly Property Rows As UltraDataRowsCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDataBand
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New KeyedItems(Of UltraDataColumn)(Function(c) c.Key)
        Public ReadOnly Property ChildBands As New KeyedItems(Of UltraDataBand)(Function(b) b.Key)
    End Class

    Public Class UltraDataColumn
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property DataType As Type = GetType(String)
        Public Property DefaultValue As Object
        Public Property AllowDBNull As DefaultableBoolean
    End Class

    Public Class UltraDataRowsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraDataRow)

        Friend Sub New(ByVal band As UltraDataBand)
            Me.Band = band
        End Sub

        Public ReadOnly Property Band As UltraDataBand

        ''' <summary>Adds a row holding each column's DefaultValue.</summary>
        Public Overloads Function Add() As UltraDataRow
            Dim row As New UltraDataRow(Band)
            Add(row)
            Return row
        End Function
    End Class

    Public Class UltraDataRow
        Private ReadOnly m_Values As New Dictionary(Of String, Object)
        Private ReadOnly m_Children As New Dictionary(Of String, UltraDataRowsCollection)

        Friend Sub New(ByVal band As UltraDataBand)
            Me.Band = band
            For Each column In band.Columns
                m_Values(column.Key) = column.DefaultValue
            Next
        End Sub

        Public ReadOnly Property Band As UltraDataBand

        Default Public Property Item(ByVal key As String) As Object
            Get
                Dim value As Object = Nothing
                m_Values.TryGetValue(Band.Columns(key).Key, value)
                Return value
            End Get
            Set(ByVal value As Object)
                m_Values(Band.Columns(key).Key) = value
            End Set
        End Property

        Public Function GetChildRows(ByVal childBandKey As String) As UltraDataRowsCollection
            Dim childBand = Band.ChildBands(childBandKey)
            If Not m_Children.ContainsKey(childBand.Key) Then
                m_Children(childBand.Key) = New UltraDataRowsCollection(childBand)
            End If
            Return m_Children(childBand.Key)
        End Function
    End Class

End Namespace
