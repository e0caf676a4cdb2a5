' Stand-in for ComponentOne's C1.Win.C1List combo box, which no registry here serves: the plain Windows
' Forms ComboBox, with the members that this project's files set or call and nothing more.
Namespace C1.Win.C1List

    Public Enum DataModeEnum
        AddItem
    End Enum

    Public Enum LineStyleEnum
        None
    End Enum

    Public Enum VisualStyle
        Office2007Blue
    End Enum

    Public Class RowDividerLine
        Public Property Style As LineStyleEnum
    End Class

    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        ' These have no Windows Forms counterpart here and keep their value.
        Public Property AddItemSeparator As Char
        Public Property AutoSelect As Boolean
        Public Property Caption As String
        Public Property CharacterCasing As CharacterCasing
        Public Property ColumnHeaders As Boolean
        Public Property DataMode As DataModeEnum
        Public Property DeadAreaBackColor As Color
        Public Property ExtendRightColumn As Boolean
        Public Property LimitToList As Boolean
        Public Property MatchEntryTimeout As Long
        Public Property PropBag As String
        Public Property RowSubDividerColor As Color
        Public Property VisualStyle As VisualStyle
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property RowDivider As New RowDividerLine

        Public Property EditorBackColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property EditorForeColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property MouseCursor As Cursor
            Get
                Return Cursor
            End Get
            Set(value As Cursor)
                Cursor = value
            End Set
        End Property

        ' With LimitToList, a text that is none of the list's items is refused and the text stays.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If LimitToList AndAlso FindStringExact(value) < 0 Then Return
                MyBase.Text = value
            End Set
        End Property

        Public Sub AddItem(item As String)
            Items.Add(item)
        End Sub

        Public Sub ClearItems()
            Items.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
