' Stand-in for System.Windows.Forms.WebBrowser (Internet Explorer's control): Mono's has no HTML
' engine and leaves Document Nothing. This one loads the local .mht/.htm file (its HTML part as
' plain text, not quoted-printable), shows the page's text and offers its table cells the way
' Form4 reads and rewrites them: Document.DomDocument.All.Tags("TD").Item(i).innerHTML.
Imports System.Text.RegularExpressions

Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits Control

        Private path As String
        Private readyStateValue As WebBrowserReadyState = WebBrowserReadyState.Uninitialized
        Private documentValue As HtmlDocument

        Public Property AllowWebBrowserDrop As Boolean = True
        Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler

        Public Sub New()
            BackColor = SystemColors.Window
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property ReadyState As WebBrowserReadyState
            Get
                Return readyStateValue
            End Get
        End Property

        Public ReadOnly Property Document As HtmlDocument
            Get
                Return documentValue
            End Get
        End Property

        ''' <summary>Loads a local file (backslashes in its path allowed) and reports it complete.</summary>
        Public Sub Navigate(url As Uri)
            path = url.LocalPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Load()
            RaiseEvent DocumentCompleted(Me, New WebBrowserDocumentCompletedEventArgs(url))
        End Sub

        ''' <summary>Reloads the file, as the real control does, without DocumentCompleted.</summary>
        Public Overloads Sub Refresh(opt As WebBrowserRefreshOption)
            If path IsNot Nothing Then Load()
        End Sub

        Private Sub Load()
            readyStateValue = WebBrowserReadyState.Loading
            Dim page As String = IO.File.ReadAllText(path)
            Dim start As Integer = page.IndexOf("<html", StringComparison.OrdinalIgnoreCase)
            documentValue = New HtmlDocument(Me, If(start < 0, page, page.Substring(start)))
            readyStateValue = WebBrowserReadyState.Complete
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If documentValue Is Nothing Then Return
            Dim html As String = Regex.Replace(documentValue.Html, "<(br|/tr|/p|/h\d)\b[^>]*>", vbLf, RegexOptions.IgnoreCase)
            html = Regex.Replace(html, "<[^>]*>", "")
            TextRenderer.DrawText(e.Graphics, Global.System.Net.WebUtility.HtmlDecode(html).Trim(), Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub

        ''' <summary>The page as the code sees it: its TD cells; DomDocument and All are itself.</summary>
        Public Class HtmlDocument
            Private ReadOnly cells As New HtmlElementCollection()
            Private ReadOnly tail As String

            Friend Sub New(owner As WebBrowser, html As String)
                Dim pos As Integer = 0
                For Each m As Match In Regex.Matches(html, "<td\b[^>]*>(.*?)</td>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    Dim inner As Group = m.Groups(1)
                    cells.Items.Add(New HtmlElement(owner, html.Substring(pos, inner.Index - pos), inner.Value))
                    pos = inner.Index + inner.Length
                Next
                tail = html.Substring(pos)
            End Sub

            Public ReadOnly Property DomDocument As Object
                Get
                    Return Me
                End Get
            End Property

            Public ReadOnly Property All As HtmlDocument
                Get
                    Return Me
                End Get
            End Property

            ''' <summary>The cells with this tag name (the page's TD cells are all it knows).</summary>
            Public Function Tags(tagName As String) As HtmlElementCollection
                Return If(String.Equals(tagName, "TD", StringComparison.OrdinalIgnoreCase), cells, New HtmlElementCollection())
            End Function

            Friend ReadOnly Property Html As String
                Get
                    Dim page As New Global.System.Text.StringBuilder()
                    For Each cell As HtmlElement In cells.Items
                        page.Append(cell.Before).Append(cell.innerHTML)
                    Next
                    Return page.Append(tail).ToString()
                End Get
            End Property
        End Class

        ''' <summary>A table cell: its HTML (setting it rewrites the cell) and its style.</summary>
        Public Class HtmlElement
            Private ReadOnly owner As WebBrowser
            Private innerHtmlValue As String
            Friend ReadOnly Before As String
            Public ReadOnly Property Style As New HtmlStyle()

            Friend Sub New(owner As WebBrowser, before As String, innerHtml As String)
                Me.owner = owner
                Me.Before = before
                innerHtmlValue = innerHtml
            End Sub

            Public Property innerHTML As String
                Get
                    Return innerHtmlValue
                End Get
                Set(value As String)
                    innerHtmlValue = value
                    owner.Invalidate()
                End Set
            End Property
        End Class

        Public Class HtmlElementCollection
            Friend ReadOnly Items As New List(Of HtmlElement)

            Public ReadOnly Property length As Integer
                Get
                    Return Items.Count
                End Get
            End Property

            Default Public ReadOnly Property Item(index As Integer) As HtmlElement
                Get
                    Return Items(index)
                End Get
            End Property
        End Class

        Public Class HtmlStyle
            Public Property Color As String = ""
        End Class
    End Class

End Namespace
