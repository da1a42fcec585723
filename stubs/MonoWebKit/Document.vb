' A stand-in for a browser engine's document model. It renders nothing; it holds the text of the loaded
' document so that Mono's WebBrowser can read and set DocumentText, DocumentTitle, Url and the body's style.
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' The document loaded from one address. Its text is the whole page as loaded; nothing is parsed but the title.
    Friend Class Document
        Inherits Node
        Implements IDocument

        Private ReadOnly address As String
        Private ReadOnly root As Element
        Private ReadOnly bodyElement As Element

        Public Sub New(address As String, text As String)
            Me.address = address
            Me.Text = text
            root = New Element(Me, "HTML")
            bodyElement = New Element(Me, "BODY")
        End Sub

        ' The document's text: DocumentElement.OuterHTML reads it, and setting it replaces the document.
        Friend Property Text As String

        ' Raised when DocumentText (DocumentElement.OuterHTML) replaces the text: as on Windows, that is a load.
        Friend Event Replaced As EventHandler

        Friend Sub Replace(value As String)
            Text = value
            RaiseEvent Replaced(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Url As String Implements IDocument.Url
            Get
                Return address
            End Get
        End Property

        Public Property Title As String Implements IDocument.Title
            Get
                ' Unlike a real engine, which reads the title from a parsed tree, the stub takes
                ' the first title tag found in the raw text, ignoring case and spanning line
                ' breaks, then decodes entities and trims the ends. For example, "<TITLE> A &amp;
                ' B </TITLE>" gives "A & B", and text with no title tag gives an empty string.
                Dim found As Match = Regex.Match(Text, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value).Trim(), "")
            End Get
            Set(value As String)
                ' A DOM document's title can be set, but setting it here always throws.
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
            Get
                Return root
            End Get
        End Property

        Public ReadOnly Property Body As IElement Implements IDocument.Body
            Get
                Return bodyElement
            End Get
        End Property

        Public Function DocumentHashCode() As Integer Implements IDocument.GetHashCode
            Return RuntimeHelpers.GetHashCode(Me)
        End Function

        ''' <summary>
        ''' This stub never raises LoadStopped, while a real engine raises it when a load ends.
        ''' </summary>
        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped

        Public Function CreateAttribute(name As String) As IAttribute Implements IDocument.CreateAttribute
            ' From here to the end of Document, each member throws NotSupportedException where a
            ' real document would answer or act.
            Throw New NotSupportedException()
        End Function

        Public Function CreateElement(tagName As String) As IElement Implements IDocument.CreateElement
            Throw New NotSupportedException()
        End Function

        Public Function GetElementById(id As String) As IElement Implements IDocument.GetElementById
            Throw New NotSupportedException()
        End Function

        Public Function GetElement(x As Integer, y As Integer) As IElement Implements IDocument.GetElement
            Throw New NotSupportedException()
        End Function

        Public Function GetElementsByTagName(id As String) As IElementCollection Implements IDocument.GetElementsByTagName
            Throw New NotSupportedException()
        End Function

        Public Sub Write(text As String) Implements IDocument.Write
            Throw New NotSupportedException()
        End Sub

        Public Function InvokeScript(script As String) As String Implements IDocument.InvokeScript
            Throw New NotSupportedException()
        End Function

        Public ReadOnly Property Active As IElement Implements IDocument.Active
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property Background As String Implements IDocument.Background
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property BackColor As String Implements IDocument.BackColor
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property Charset As String Implements IDocument.Charset
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property Cookie As String Implements IDocument.Cookie
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Domain As String Implements IDocument.Domain
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property ForeColor As String Implements IDocument.ForeColor
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property LinkColor As String Implements IDocument.LinkColor
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property Window As IWindow Implements IDocument.Window
            Get
                Throw New NotSupportedException()
            End Get
        End Property

    End Class

    ' The document's <html> element (its OuterHTML is the document's text) or its <body> (whose style is kept).
    Friend Class Element
        Inherits Node
        Implements IElement

        Private ReadOnly page As Document
        Private ReadOnly tag As String
        Private styleText As String = ""

        Public Sub New(page As Document, tag As String)
            Me.page = page
            Me.tag = tag
        End Sub

        Public Property OuterHTML As String Implements IElement.OuterHTML
            Get
                ' Only the HTML element has outer HTML here, and it is the loaded text exactly as
                ' held rather than markup written back from a tree. Every other element throws.
                If tag <> "HTML" Then Throw New NotSupportedException()
                Return page.Text
            End Get
            Set(value As String)
                If tag <> "HTML" Then Throw New NotSupportedException()
                page.Replace(value)
            End Set
        End Property

        Public Property Style As String Implements IElement.Style
            Get
                Return styleText
            End Get
            Set(value As String)
                ' The style is kept only as the string set. Nothing is parsed or rendered from it,
                ' unlike a DOM element's style.
                styleText = value
            End Set
        End Property

        Public ReadOnly Property TagName As String Implements IElement.TagName
            Get
                Return tag
            End Get
        End Property

        Public Function ElementHashCode() As Integer Implements IElement.GetHashCode
            Return RuntimeHelpers.GetHashCode(Me)
        End Function

        Public Overloads Function AppendChild(child As IElement) As IElement Implements IElement.AppendChild
            ' From here to the end of Element, each member throws NotSupportedException instead of
            ' working on a tree, attributes, layout or focus.
            Throw New NotSupportedException()
        End Function

        Public Sub Blur() Implements IElement.Blur
            Throw New NotSupportedException()
        End Sub

        Public Sub Focus() Implements IElement.Focus
            Throw New NotSupportedException()
        End Sub

        Public Function HasAttribute(name As String) As Boolean Implements IElement.HasAttribute
            Throw New NotSupportedException()
        End Function

        Public Function GetAttribute(name As String) As String Implements IElement.GetAttribute
            Throw New NotSupportedException()
        End Function

        Public Function GetElementsByTagName(id As String) As IElementCollection Implements IElement.GetElementsByTagName
            Throw New NotSupportedException()
        End Function

        Public Sub ScrollIntoView(alignWithTop As Boolean) Implements IElement.ScrollIntoView
            Throw New NotSupportedException()
        End Sub

        Public Sub SetAttribute(name As String, value As String) Implements IElement.SetAttribute
            Throw New NotSupportedException()
        End Sub

        Public ReadOnly Property All As IElementCollection Implements IElement.All
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Children As IElementCollection Implements IElement.Children
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property ClientWidth As Integer Implements IElement.ClientWidth
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property ClientHeight As Integer Implements IElement.ClientHeight
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As Integer)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property ScrollTop As Integer Implements IElement.ScrollTop
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As Integer)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property OffsetHeight As Integer Implements IElement.OffsetHeight
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property OffsetWidth As Integer Implements IElement.OffsetWidth
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property OffsetLeft As Integer Implements IElement.OffsetLeft
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property OffsetTop As Integer Implements IElement.OffsetTop
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property OffsetParent As IElement Implements IElement.OffsetParent
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property InnerText As String Implements IElement.InnerText
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property InnerHTML As String Implements IElement.InnerHTML
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property OuterText As String Implements IElement.OuterText
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property TabIndex As Integer Implements IElement.TabIndex
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As Integer)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property Disabled As Boolean Implements IElement.Disabled
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As Boolean)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property ContentStream As IO.Stream Implements IElement.ContentStream
            Get
                Throw New NotSupportedException()
            End Get
        End Property

    End Class

    ' What a document and its elements share as nodes. A node equals only itself; the tree is not built.
    Friend MustInherit Class Node
        Implements INode

        Public Function NodeEquals(obj As Object) As Boolean Implements INode.Equals
            Return obj Is Me
        End Function

        Public Function NodeHashCode() As Integer Implements INode.GetHashCode
            Return RuntimeHelpers.GetHashCode(Me)
        End Function

        ' Raised by a real engine on user input; here nothing causes them.
        Public Event Click As NodeEventHandler Implements INode.Click
        Public Event DoubleClick As NodeEventHandler Implements INode.DoubleClick
        Public Event KeyDown As NodeEventHandler Implements INode.KeyDown
        Public Event KeyPress As NodeEventHandler Implements INode.KeyPress
        Public Event KeyUp As NodeEventHandler Implements INode.KeyUp
        Public Event MouseDown As NodeEventHandler Implements INode.MouseDown
        Public Event MouseEnter As NodeEventHandler Implements INode.MouseEnter
        Public Event MouseLeave As NodeEventHandler Implements INode.MouseLeave
        Public Event MouseMove As NodeEventHandler Implements INode.MouseMove
        Public Event MouseOver As NodeEventHandler Implements INode.MouseOver
        Public Event MouseUp As NodeEventHandler Implements INode.MouseUp
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur

        Public Function InsertBefore(newChild As INode, refChild As INode) As INode Implements INode.InsertBefore
            ' From here to the end of Node, each member throws NotSupportedException where a real
            ' node would walk or change the tree, attach handlers or fire events.
            Throw New NotSupportedException()
        End Function

        Public Function ReplaceChild(newChild As INode, oldChild As INode) As INode Implements INode.ReplaceChild
            Throw New NotSupportedException()
        End Function

        Public Function RemoveChild(child As INode) As INode Implements INode.RemoveChild
            Throw New NotSupportedException()
        End Function

        Public Function AppendChild(child As INode) As INode Implements INode.AppendChild
            Throw New NotSupportedException()
        End Function

        Public Sub FireEvent(eventName As String) Implements INode.FireEvent
            Throw New NotSupportedException()
        End Sub

        Public Sub AttachEventHandler(eventName As String, handler As EventHandler) Implements INode.AttachEventHandler
            Throw New NotSupportedException()
        End Sub

        Public Sub DetachEventHandler(eventName As String, handler As EventHandler) Implements INode.DetachEventHandler
            Throw New NotSupportedException()
        End Sub

        Public Sub AttachEventHandler(eventName As String, handler As [Delegate]) Implements INode.AttachEventHandler
            Throw New NotSupportedException()
        End Sub

        Public Sub DetachEventHandler(eventName As String, handler As [Delegate]) Implements INode.DetachEventHandler
            Throw New NotSupportedException()
        End Sub

        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property LastChild As INode Implements INode.LastChild
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property LocalName As String Implements INode.LocalName
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property [Next] As INode Implements INode.Next
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Owner As IDocument Implements INode.Owner
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Parent As INode Implements INode.Parent
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Previous As INode Implements INode.Previous
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property Type As NodeType Implements INode.Type
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Property Value As String Implements INode.Value
            Get
                Throw New NotSupportedException()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
            Get
                Throw New NotSupportedException()
            End Get
        End Property

    End Class

End Namespace
