' Stand-in for the Windows API Code Pack: the Windows 7 taskbar is a host that is not here.
' The jump list keeps its categories and links, and Refresh shows them on standard output.

Namespace Shell
    ''' <summary>An icon in a file, by path and index.</summary>
    Public Class IconReference
        Public Sub New(ByVal referencePath As String, ByVal resourceId As Integer)
            Me.ReferencePath = referencePath
            Me.ResourceId = resourceId
        End Sub
        Public ReadOnly Property ReferencePath As String
        Public ReadOnly Property ResourceId As Integer
    End Class
End Namespace

Namespace Dialogs
    ''' <summary>A task dialog; the program only declares one.</summary>
    Public Class TaskDialog
    End Class
End Namespace

Namespace Taskbar
    Public Enum JumpListKnownCategoryType
        Neither
        Recent
        Frequent
    End Enum

    Public Interface IJumpListItem
        Property Path As String
    End Interface

    ''' <summary>A link to a file in the jump list.</summary>
    Public Class JumpListLink
        Implements IJumpListItem
        Public Sub New(ByVal pathValue As String, ByVal titleValue As String)
            Path = pathValue
            Title = titleValue
        End Sub
        Public Property Path As String Implements IJumpListItem.Path
        Public Property Title As String
        Public Property IconReference As Shell.IconReference
    End Class

    ''' <summary>A named group of links.</summary>
    Public Class JumpListCustomCategory
        Public Sub New(ByVal categoryName As String)
            Name = categoryName
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Items As New List(Of IJumpListItem)
        Public Sub AddJumpListItems(ParamArray ByVal items As IJumpListItem())
            Me.Items.AddRange(items)
        End Sub
    End Class

    ''' <summary>The application's jump list.</summary>
    Public Class JumpList
        Public ReadOnly Property CustomCategories As New List(Of JumpListCustomCategory)
        Public ReadOnly Property UserTasks As New List(Of IJumpListItem)
        Public Property KnownCategoryToDisplay As JumpListKnownCategoryType

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList()
        End Function

        Public Sub ClearAllUserTasks()
            UserTasks.Clear()
        End Sub

        Public Sub AddCustomCategories(ParamArray ByVal categories As JumpListCustomCategory())
            CustomCategories.AddRange(categories)
        End Sub

        ''' <summary>Shows the list as the taskbar would hold it.</summary>
        Public Sub Refresh()
            For Each category As JumpListCustomCategory In CustomCategories
                For Each item As JumpListLink In category.Items
                    Console.WriteLine("jump list: {0}: {1} -> {2}", category.Name, item.Title, item.Path)
                Next
            Next
        End Sub
    End Class

    ''' <summary>The thumbnail of a tab; the program only declares one.</summary>
    Public Class TabbedThumbnail
    End Class

    ''' <summary>The taskbar.</summary>
    Public Class TaskbarManager
        Public Shared ReadOnly Property Instance As New TaskbarManager()
    End Class
End Namespace
