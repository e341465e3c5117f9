' Stand-in for the Microsoft PowerPoint object model (Microsoft.Office.Interop.PowerPoint and
' Microsoft.Office.Core.MsoTriState), which needs COM and an installed PowerPoint. It keeps the
' presentation in memory, with only the members CreatePPObj.createPPObject calls: an OLE object
' keeps the embedded file's bytes, Fill.UserPicture its picture, and Copy puts that picture on the
' clipboard. There is no running instance to attach to, so GetObject fails and New is used.
Imports System.Windows.Forms

Namespace Global.Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum
End Namespace

Namespace Global.Microsoft.Office.Interop.PowerPoint

    Public Enum PpSlideLayout
        ppLayoutBlank = 12
    End Enum

    Public Enum PpMouseActivation
        ppMouseClick = 1
    End Enum

    Public Enum PpActionType
        ppActionRunProgram = 9
    End Enum

    Public Class Application
        Public ReadOnly Property Presentations As New Presentations

        Public Sub Quit()
            Presentations.Open.Clear()
        End Sub
    End Class

    Public Class Presentations
        Friend ReadOnly Open As New List(Of Presentation)

        ''' <summary>
        ''' WithWindow is ignored, unlike PowerPoint, which opens a window for msoTrue.
        ''' </summary>
        Public Function Add(ByVal WithWindow As Microsoft.Office.Core.MsoTriState) As Presentation
            Dim pres As New Presentation(Me)
            Open.Add(pres)
            Return pres
        End Function
    End Class

    Public Class Presentation
        Private ReadOnly owner As Presentations
        Public ReadOnly Property Slides As New Slides
        Public Property Saved As Boolean

        Friend Sub New(ByVal owner As Presentations)
            Me.owner = owner
        End Sub

        Public Sub Close()
            owner.Open.Remove(Me)
        End Sub
    End Class

    Public Class Slides
        Private ReadOnly items As New List(Of Slide)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Slide
            Get
                Return items(index - 1)
            End Get
        End Property

        ''' <summary>
        ''' Layout is ignored, so each slide starts empty, unlike PowerPoint, which applies it.
        ''' </summary>
        Public Function Add(ByVal Index As Integer, ByVal Layout As PpSlideLayout) As Slide
            Dim sl As New Slide
            items.Insert(Index - 1, sl)
            Return sl
        End Function
    End Class

    Public Class Slide
        Public ReadOnly Property Shapes As New Shapes
    End Class

    Public Class Shapes
        Private ReadOnly items As New List(Of Shape)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Shape
            Get
                Return items(index - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        ''' <summary>
        ''' Only FileName, Width and Height are used; unlike PowerPoint, position, class name and
        ''' icon arguments are ignored.
        ''' </summary>
        Public Function AddOLEObject(ByVal Left As Single, ByVal Top As Single, ByVal Width As Single, ByVal Height As Single, Optional ByVal ClassName As String = "", Optional ByVal FileName As String = "", Optional ByVal DisplayAsIcon As Microsoft.Office.Core.MsoTriState = Microsoft.Office.Core.MsoTriState.msoFalse, Optional ByVal IconFileName As String = "") As Shape
            Dim sh As New Shape With {.Embedded = IO.File.ReadAllBytes(FileName), .Width = Width, .Height = Height}
            items.Add(sh)
            Return sh
        End Function
    End Class

    Public Class Shape
        Friend Embedded As Byte()
        Private ReadOnly actions As New Dictionary(Of PpMouseActivation, ActionSetting)
        Public ReadOnly Property Fill As New FillFormat
        Public Property LockAspectRatio As Microsoft.Office.Core.MsoTriState
        Public Property Width As Single
        Public Property Height As Single

        Public ReadOnly Property ActionSettings(ByVal Index As PpMouseActivation) As ActionSetting
            Get
                If Not actions.ContainsKey(Index) Then actions(Index) = New ActionSetting
                Return actions(Index)
            End Get
        End Property

        ''' <summary>
        ''' Puts only the fill picture on the clipboard, unlike PowerPoint, which copies the shape
        ''' itself.
        ''' </summary>
        Public Sub Copy()
            Clipboard.SetImage(Fill.Picture)
        End Sub
    End Class

    Public Class FillFormat
        Friend Picture As Drawing.Image

        ' The picture is read into memory, so the file may be deleted afterwards.
        Public Sub UserPicture(ByVal PictureFile As String)
            Picture = Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(PictureFile)))
        End Sub
    End Class

    Public Class ActionSetting
        Public Property Action As PpActionType
        Public Property ActionVerb As String
    End Class
End Namespace
