' Stand-in for the page engine (renderer) that Mono's WebBrowser control loads as "mono-webkit"
' when MONO_BROWSER_ENGINE=webkit. It draws nothing. It fetches pages with WebClient, keeps the
' back and forward history, reads the HTML just enough for the title, the body text and the
' elements that have an id or a name, and raises the load events from which Mono's WebBrowser
' raises Navigating, Navigated, ProgressChanged and DocumentCompleted. Every other member does
' nothing or answers Nothing.
'
' Visual Basic cannot declare IWebBrowser's CreateNewWindow event (its delegate returns a value),
' so no class here implements the engine's interfaces. Each object is handed out behind a
' Stand-in proxy that answers the interface's calls with the object's public members of the same
' name and signature, and with Nothing where it has none.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' The class that Mono's WebBrowser creates by name. Creating it gives an Engine behind a proxy.
''' </summary>
<EngineCreator>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

<AttributeUsage(AttributeTargets.Class)>
Public Class EngineCreatorAttribute
    Inherits ProxyAttribute

    Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
        Return CType(StandIn.Wrap(New Engine(), serverType), MarshalByRefObject)
    End Function
End Class

Public Class StandIn
    Inherits RealProxy
    Implements IRemotingTypeInfo

    Private ReadOnly target As Object

    Public Sub New(target As Object, type As Type)
        MyBase.New(type)
        Me.target = target
    End Sub

    Public Shared Function Wrap(target As Object, type As Type) As Object
        Return New StandIn(target, type).GetTransparentProxy()
    End Function

    Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

    Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
        Return True
    End Function

    Public Overrides Function Invoke(msg As IMessage) As IMessage
        Dim construction As IConstructionCallMessage = TryCast(msg, IConstructionCallMessage)
        If construction IsNot Nothing Then
            Return EnterpriseServicesHelper.CreateConstructionReturnMessage(construction, CType(GetTransparentProxy(), MarshalByRefObject))
        End If
        Dim c As IMethodCallMessage = CType(msg, IMethodCallMessage)
        Dim method As MethodInfo = target.GetType().GetMethod(c.MethodName, CType(c.MethodSignature, Type()))
        Dim returnType As Type = CType(c.MethodBase, MethodInfo).ReturnType
        Dim result As Object = Nothing
        Try
            If method IsNot Nothing Then
                result = method.Invoke(target, c.Args)
            ElseIf returnType.IsValueType AndAlso returnType IsNot GetType(Void) Then
                result = Activator.CreateInstance(returnType)
            End If
        Catch ex As TargetInvocationException
            Return New ReturnMessage(ex.InnerException, c)
        End Try
        Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
    End Function
End Class

''' <summary>
''' Answers IWebBrowser and INavigation.
''' </summary>
Public Class Engine
    Private ReadOnly pages As New List(Of String)
    Private index As Integer = -1
    Private current As Object = StandIn.Wrap(New Document("about:blank", ""), GetType(IDocument))
    Private client As WebClient
    Private control As System.Windows.Forms.WebBrowser
    Private loads As Integer
    Private loading As Boolean

    Public Event LoadStarted As LoadStartedEventHandler
    Public Event LoadCommited As LoadCommitedEventHandler
    Public Event ProgressChanged As ProgressChangedEventHandler
    Public Event LoadFinished As LoadFinishedEventHandler

    ''' <summary>
    ''' Mono's WebBrowser reads DocumentTitle from the HtmlDocument that only its Document
    ''' property makes, so the engine reads Document first when each page completes, as the
    ''' control's first DocumentCompleted handler. The control's finalizer would call Shutdown
    ''' through the proxy, which Mono cannot do while the program exits; there is nothing to shut.
    ''' </summary>
    Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
        control = TryCast(System.Windows.Forms.Control.FromHandle(handle), System.Windows.Forms.WebBrowser)
        If control IsNot Nothing Then
            GC.SuppressFinalize(control)
            AddHandler control.DocumentCompleted, Sub(sender, e) ReadDocument(control)
        End If
        Return True
    End Function

    Private Shared Sub ReadDocument(control As System.Windows.Forms.WebBrowser)
        Dim unused As Object = control.Document
    End Sub

    Public ReadOnly Property Initialized As Boolean = True

    Public ReadOnly Property Document As IDocument
        Get
            Return CType(current, IDocument)
        End Get
    End Property

    Public ReadOnly Property Navigation As INavigation
        Get
            Return CType(StandIn.Wrap(Me, GetType(INavigation)), INavigation)
        End Get
    End Property

    Public ReadOnly Property CanGoBack As Boolean
        Get
            Return index > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean
        Get
            Return index < pages.Count - 1
        End Get
    End Property

    Public ReadOnly Property HistoryCount As Integer
        Get
            Return pages.Count
        End Get
    End Property

    ''' <summary>
    ''' A new address drops the forward pages and becomes the last one. An address without a
    ''' scheme is taken as http.
    ''' </summary>
    Public Sub Go(url As String)
        If Not url.Contains("://") AndAlso Not url.StartsWith("about:") Then url = "http://" & url
        pages.RemoveRange(index + 1, pages.Count - index - 1)
        pages.Add(url)
        index = pages.Count - 1
        Open(url)
    End Sub

    Public Function Back() As Boolean
        If Not CanGoBack Then Return False
        index -= 1
        Open(pages(index))
        Return True
    End Function

    Public Function Forward() As Boolean
        If Not CanGoForward Then Return False
        index += 1
        Open(pages(index))
        Return True
    End Function

    Public Sub Reload()
        Open(Document.Url)
    End Sub

    ''' <summary>
    ''' Mono's WebBrowser.Refresh overrides Control.Refresh, so the refreshes that Windows Forms
    ''' makes itself (when the control is hidden, enabled or disabled) reload the page. .NET only
    ''' repaints then, and so does this engine: a refresh called from inside Windows Forms keeps
    ''' the page and, unless a page is loading, marks it ready again.
    ''' </summary>
    Public Sub Reload([option] As ReloadOption)
        Dim frames As StackFrame() = New StackTrace().GetFrames()
        Dim refresh As Integer = Array.FindLastIndex(frames, Function(frame) frame.GetMethod()?.DeclaringType Is GetType(System.Windows.Forms.WebBrowser) AndAlso frame.GetMethod().Name = "Refresh")
        If control Is Nothing OrElse refresh < 0 OrElse frames(refresh + 1).GetMethod()?.DeclaringType?.Assembly IsNot control.GetType().Assembly Then
            Open(Document.Url)
        ElseIf Not loading Then
            GetType(System.Windows.Forms.WebBrowserBase).GetField("documentReady", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(control, True)
            ReadDocument(control)
        End If
    End Sub

    Public Sub [Stop]()
        loads += 1
        loading = False
        If client IsNot Nothing Then client.CancelAsync()
    End Sub

    ''' <summary>
    ''' Loads one address without touching the history. The answer arrives on the caller's
    ''' synchronization context, as a page that loads in the background does, unless another
    ''' load or Stop came first.
    ''' </summary>
    Private Sub Open(url As String)
        [Stop]()
        Dim load As Integer = loads
        Dim started As New LoadStartedEventArgs(url, "")
        RaiseEvent LoadStarted(Me, started)
        If started.Cancel Then Return
        loading = True
        If url = "about:blank" Then
            Dim context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
            context.Post(Sub(state) If load = loads Then Show(url, ""), Nothing)
            Return
        End If
        client = New WebClient()
        AddHandler client.DownloadProgressChanged, Sub(sender, e) RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(CInt(e.BytesReceived), CInt(e.TotalBytesToReceive)))
        AddHandler client.DownloadDataCompleted, Sub(sender, e) If load = loads AndAlso Not e.Cancelled Then Downloaded(e)
        client.DownloadDataAsync(New Uri(url), url)
    End Sub

    ''' <summary>
    ''' An error answer still shows its body; a failure with no answer shows its message.
    ''' </summary>
    Private Sub Downloaded(e As DownloadDataCompletedEventArgs)
        Dim html As String
        Dim failure As WebException = TryCast(e.Error, WebException)
        If e.Error Is Nothing Then
            html = Encoding.UTF8.GetString(e.Result)
        ElseIf failure IsNot Nothing AndAlso failure.Response IsNot Nothing Then
            html = New StreamReader(failure.Response.GetResponseStream()).ReadToEnd()
        Else
            html = e.Error.Message
        End If
        Show(CStr(e.UserState), html)
    End Sub

    Private Sub Show(url As String, html As String)
        loading = False
        current = StandIn.Wrap(New Document(url, html), GetType(IDocument))
        RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
        RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(html.Length, html.Length))
        RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
    End Sub
End Class

''' <summary>
''' Answers IDocument for a loaded page: its address, its title, its body and, under
''' DocumentElement, its whole HTML with every element that has an id or a name.
''' </summary>
Public Class Document
    Private Const Options As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    Public Sub New(address As String, html As String)
        Url = address
        Title = Element.TextOf(Regex.Match(html, "<title[^>]*>(.*?)</title>", Options).Groups(1).Value)
        Dim root As New Element("html", html, html)
        Dim bodyMatch As Match = Regex.Match(html, "<body[^>]*>(.*?)(</body>|$)", Options)
        Body = Element.Wrap(New Element("body", If(bodyMatch.Success, bodyMatch.Groups(1).Value, html), bodyMatch.Value))
        For Each tag As Match In Regex.Matches(html, "<(\w+)(\s[^>]*)?>", Options)
            Dim rest As String = html.Substring(tag.Index + tag.Length)
            Dim closing As Integer = rest.IndexOf("</" & tag.Groups(1).Value, StringComparison.OrdinalIgnoreCase)
            Dim element As New Element(tag.Groups(1).Value, If(closing < 0, "", rest.Substring(0, closing)), tag.Value)
            For Each attribute As Match In Regex.Matches(tag.Groups(2).Value, "([\w-]+)\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+))")
                element.SetAttribute(attribute.Groups(1).Value, WebUtility.HtmlDecode(attribute.Groups(2).Value & attribute.Groups(3).Value & attribute.Groups(4).Value))
            Next
            If element.HasAttribute("id") OrElse element.HasAttribute("name") Then root.Elements.Add(Element.Wrap(element))
        Next
        DocumentElement = Element.Wrap(root)
    End Sub

    Public Property Title As String
    Public ReadOnly Property Url As String
    Public ReadOnly Property Body As IElement
    Public ReadOnly Property DocumentElement As IElement
End Class

''' <summary>
''' Answers IElement for one element: its tag, its attributes, its text (an input's text is its
''' value) and its HTML.
''' </summary>
Public Class Element
    Private ReadOnly values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Elements As New ArrayList()

    Public Sub New(tag As String, content As String, html As String)
        TagName = tag
        InnerText = TextOf(content)
        OuterHTML = html
    End Sub

    Public Shared Function Wrap(element As Element) As IElement
        Return CType(StandIn.Wrap(element, GetType(IElement)), IElement)
    End Function

    ''' <summary>
    ''' The text a reader sees: tags, scripts and styles dropped, entities decoded, trimmed.
    ''' </summary>
    Public Shared Function TextOf(html As String) As String
        Dim text As String = Regex.Replace(html, "<(script|style)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Return WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", "")).Trim()
    End Function

    Public Property InnerText As String
    Public Property OuterHTML As String
    Public ReadOnly Property TagName As String

    Public ReadOnly Property All As IElementCollection
        Get
            Return CType(StandIn.Wrap(Elements, GetType(IElementCollection)), IElementCollection)
        End Get
    End Property

    Public Sub SetAttribute(name As String, value As String)
        values(name) = value
        If name.Equals("value", StringComparison.OrdinalIgnoreCase) Then InnerText = value
    End Sub

    Public Function HasAttribute(name As String) As Boolean
        Return values.ContainsKey(name)
    End Function

    ''' <summary>
    ''' A missing attribute answers "". Mono's HtmlElementCollection finds an element by its id
    ''' alone, where document.all finds it by its name too, so an element with no id answers its
    ''' name as its id.
    ''' </summary>
    Public Function GetAttribute(name As String) As String
        If name.Equals("id", StringComparison.OrdinalIgnoreCase) AndAlso Not HasAttribute("id") Then name = "name"
        Dim value As String = Nothing
        If values.TryGetValue(name, value) Then Return value
        Return ""
    End Function
End Class
