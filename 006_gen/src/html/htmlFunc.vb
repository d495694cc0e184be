' Finds elements in a WinForms WebBrowser page by tag, class, attribute value, regular expression
' or ID, and drives the browser by invoking element members, navigating and waiting for pages to
' settle. The WebBrowser overloads only check for a document and delegate to the HtmlElement or
' HtmlDocument overloads. The class, attribute and regex searches all start from
' getObjectListByTag and filter its list, and each single-result finder takes the first entry of
' the matching list search. The HtmlDocument overloads return nothing and report through a
' callback, handing their work and an argument object from htmlFunc.Args to BGFunc. Navigation,
' invocation and waiting poll ReadyState, IsBusy or InnerHtml through FuncTimer, DoUntilTimer and
' DoLoopTimer, and they also answer through a callback.
Imports gen.general.generalFunc

Namespace html
Public Module htmlFunc

    'Navigation
    Public Function isHtmlExist(wb As WebBrowser, search As String, Optional delimeter As Char = ";", Optional searchcompare As StringComparison = StringComparison.Ordinal) As Boolean
        ' Without a browser or document the function ends with no Return, so Boolean's default
        ' False comes back; otherwise the body's markup is searched.
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return isHtmlExist(wb.Document.Body, search, delimeter, searchcompare)
        End If
    End Function

    ''' <summary>
    ''' Searches InnerHtml, which is markup text, so a hit can fall inside tag names or attribute
    ''' values as well as visible text. A search holding the delimiter is treated as alternatives:
    ''' 'login;sign in' splits into 'login' and 'sign in' and gives True if either occurs.
    ''' </summary>
    Public Function isHtmlExist(elem As HtmlElement, search As String, Optional delimeter As Char = ";", Optional searchcompare As StringComparison = StringComparison.Ordinal) As Boolean
        If Not elem Is Nothing Then
            Dim a = elem.InnerHtml
            If Not a Is Nothing Then
                If delimeter <> "" AndAlso Not search Is Nothing AndAlso search.Contains(delimeter) Then
                    Dim searcharr = search.Split(delimeter)
                    ' FirstOrDefault yields the first piece that was found, or Nothing if none
                    ' was; an empty piece from a doubled or trailing delimiter is found by IndexOf
                    ' at position 0, so it makes the result True.
                    Dim findMany = (From item In searcharr Where a.IndexOf(item, searchcompare) >= 0 Select item).FirstOrDefault
                    If Not findMany Is Nothing Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Not a Is Nothing Then
                    ' Without the delimiter the whole search string is looked up once with the
                    ' requested comparison, which is Ordinal by default and therefore
                    ' case-sensitive.
                    If a.IndexOf(search, searchcompare) >= 0 Then Return True
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Each WebBrowser overload here starts from the document body and delegates; when there is no
    ''' document it ends without Return and so yields Nothing.
    ''' </summary>
    Public Function getObjectByClass(wb As WebBrowser, tagName As String, className As String, Optional includechild As Boolean = True) As HtmlElement
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return getObjectByClass(wb.Document.Body, tagName, className, includechild)
        End If
    End Function

    Public Function getObjectByAttr(wb As WebBrowser, tagName As String, attrName As String, attrValue As String, Optional includechild As Boolean = True) As HtmlElement
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return getObjectByAttr(wb.Document.Body, tagName, attrName, attrValue, includechild)
        End If
    End Function

    Public Function getObjectByAttrRegEx(wb As WebBrowser, tagName As String, attrName As String, attrValueRegEx As String, Optional iscontain As Boolean = False, Optional includechild As Boolean = True) As HtmlElement
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            ' The HtmlElement overload takes includechild before iscontain, the reverse of this
            ' signature, so the two are passed in swapped order to line up.
            Return getObjectByAttrRegEx(wb.Document.Body, tagName, attrName, attrValueRegEx, includechild, iscontain)
        End If
    End Function

    ''' <summary>
    ''' Callback form for a document: runs the list search and gives the callback the first element,
    ''' or Nothing when nothing matched; the callback is the only way the result comes back.
    ''' </summary>
    Public Sub getObjectByAttrRegEx(wb As HtmlDocument, tagName As String, attrName As String, attrValueRegEx As String, callback As Action(Of HtmlElement), Optional iscontain As Boolean = False)
        getObjectListByAttrRegEx(wb, tagName, attrName, attrValueRegEx,
                        Sub(result As List(Of HtmlElement))
                            If result IsNot Nothing AndAlso result.Count > 0 Then
                                callback.Invoke(result.FirstOrDefault)
                            Else
                                callback.Invoke(Nothing)
                            End If
                        End Sub, iscontain)

    End Sub

    Public Function getObjectByID(wb As WebBrowser, ID As String) As HtmlElement
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            ' IDs are looked up on the whole document, not only below the body.
            Return getObjectByID(wb.Document, ID)
        End If
    End Function

    Public Function getObjectByTag(wb As WebBrowser, tagName As String, Optional includechild As Boolean = True) As HtmlElement
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return getObjectByTag(wb.Document.Body, tagName, includechild)
        End If
    End Function

    Public Function getObjectListByClass(wb As WebBrowser, tagName As String, className As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return getObjectListByClass(wb.Document.Body, tagName, className, includechild)
        End If
    End Function

    Public Function getObjectListByAttr(wb As WebBrowser, tagName As String, attrName As String, attrValue As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return getObjectListByAttr(wb.Document.Body, tagName, attrName, attrValue, includechild)
        End If
    End Function

    Public Function getObjectListByAttrRegEx(wb As WebBrowser, tagName As String, attrName As String, attrValueRegEx As String, Optional iscontain As Boolean = False, Optional includechild As Boolean = True) As List(Of HtmlElement)
        If wb IsNot Nothing AndAlso wb.Document IsNot Nothing AndAlso wb.Document IsNot Nothing Then
            Return getObjectListByAttrRegEx(wb.Document.Body, tagName, attrName, attrValueRegEx, includechild, iscontain)
        End If
    End Function

    ''' <summary>
    ''' Works in two stages. getObjectListByTag first collects every element of tagName in the
    ''' document, and then the filter runs through BGFunc on that list, which travels in
    ''' getObjectListByAttrRegExArg.obj. An empty or missing tag list skips the second stage, and
    ''' the callback gets Nothing.
    ''' </summary>
    Public Sub getObjectListByAttrRegEx(wb As HtmlDocument, tagName As String, attrName As String, attrValueRegEx As String, callback As Action(Of List(Of HtmlElement)), Optional iscontain As Boolean = False)
        getObjectListByTag(wb, tagName,
                        Sub(result As List(Of HtmlElement))
                            If result IsNot Nothing AndAlso result.Count > 0 Then
                                BGFunc(Of getObjectListByAttrRegExArg, List(Of HtmlElement))(
                                    Function(arg As getObjectListByAttrRegExArg) As List(Of HtmlElement)
                                        Dim objRegex As New Text.RegularExpressions.Regex(arg.attrValueRegEx)
                                        ' GetAttribute on a WinForms HtmlElement reads DOM
                                        ' properties, where the class attribute is exposed as
                                        ' className, so 'class' is renamed before the lookup; the
                                        ' rename changes only the argument object.
                                        If arg.attrName = "class" Then arg.attrName = "className"
                                        ' The pattern is compiled in both modes, so even for a
                                        ' substring search attrValueRegEx must be valid regex
                                        ' syntax.
                                        If Not arg.iscontain Then
                                            ' Regex mode keeps an element when the pattern matches
                                            ' anywhere in the value; for example, 'btn' matches
                                            ' 'btn-primary' unless it is anchored as '^btn$'.
                                            Return (From e In arg.obj Let m = objRegex.Match(e.GetAttribute(arg.attrName)) Where m.Success Select e).ToList
                                        Else
                                            ' Contain mode treats attrValueRegEx as literal text
                                            ' in an ordinal, case-sensitive String.Contains, so
                                            ' characters such as '.' or '*' have no special
                                            ' meaning here.
                                            Return (From e In arg.obj Let attrValue = e.GetAttribute(arg.attrName) Where attrValue.Contains(arg.attrValueRegEx) Select e).ToList
                                        End If
                                    End Function, Sub(res As List(Of HtmlElement)) callback.Invoke(res), New getObjectListByAttrRegExArg(wb, tagName, attrName, attrValueRegEx, iscontain, result), Nothing)
                            Else
                                callback.Invoke(Nothing)
                            End If
                        End Sub)
    End Sub

    ''' <summary>
    ''' Synchronous document-wide form: GetElementsByTagName covers the whole document, not just the
    ''' body, and the matches are copied into a List; it returns Nothing when there is no document.
    ''' </summary>
    Public Function getObjectListByTag(wb As WebBrowser, tagName As String) As List(Of HtmlElement)
        If wb.Document IsNot Nothing Then
            Dim el = wb.Document.GetElementsByTagName(tagName)
            If Not el Is Nothing Then
                Return (From e As HtmlElement In el Select e).ToList
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Callback form: the lookup runs in the BGFunc work function, with the document and tag
    ''' carried in getObjectListByTagArg, and its result goes straight to the callback, even when
    ''' that result is Nothing.
    ''' </summary>
    Public Sub getObjectListByTag(wb As HtmlDocument, tagName As String, callback As Action(Of List(Of HtmlElement)))
        BGFunc(Of getObjectListByTagArg, List(Of HtmlElement))(
            Function(arg As getObjectListByTagArg) As List(Of HtmlElement)
                If arg.wb IsNot Nothing Then
                    Dim el = arg.wb.GetElementsByTagName(arg.tagName)
                    If Not el Is Nothing Then Return (From e As HtmlElement In el Select e).ToList
                End If
                Return Nothing
            End Function, Sub(result As List(Of HtmlElement))
                              callback.Invoke(result)
                          End Sub,
            New getObjectListByTagArg(wb, tagName), Nothing)
    End Sub

#Region "HtmlElement -> List"
    ''' <summary>
    ''' Compares the whole className string exactly, so an element with class 'item active' is not
    ''' found by 'item'. The result is Nothing when no tagged element exists, and an empty list when
    ''' tags were found but none matched.
    ''' </summary>
    Function getObjectListByClass(el As HtmlElement, tagName As String, className As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return (From e In l Where e.GetAttribute("className") = className Select e).ToList
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same exact comparison on any attribute, but attrName reaches GetAttribute unchanged
    ''' here, so 'class' is not turned into className as it is in the regex versions.
    ''' </summary>
    Function getObjectListByAttr(el As HtmlElement, tagName As String, attrName As String, attrValue As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return (From e In l Where e.GetAttribute(attrName) = attrValue Select e).ToList
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Synchronous twin of the document callback version, with the same class-to-className rename
    ''' and the same two matching modes, applied only below el.
    ''' </summary>
    Function getObjectListByAttrRegEx(el As HtmlElement, tagName As String, attrName As String, attrValueRegEx As String, Optional includechild As Boolean = True, Optional iscontain As Boolean = False) As List(Of HtmlElement)
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Dim objRegex As New Text.RegularExpressions.Regex(attrValueRegEx)
            If attrName = "class" Then attrName = "className"
            If Not iscontain Then
                Return (From e In l Let m = objRegex.Match(e.GetAttribute(attrName)) Where m.Success Select e).ToList
            Else
                Return (From e In l Let attrValue = e.GetAttribute(attrName) Where attrValue.Contains(attrValueRegEx) Select e).ToList
            End If
        End If
        Return Nothing
    End Function

    Function getObjectListByTag(el As HtmlElement, tagName As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        If Not el Is Nothing Then
            ' GetElementsByTagName returns descendants at any depth and never includes el itself.
            Dim res = el.GetElementsByTagName(tagName)
            If Not res Is Nothing Then
                ' When includechild is True, every descendant is kept. When it is False, only
                ' direct children are kept, found by comparing each Parent with el through
                ' HtmlElement's equality operator. For a div holding a table that holds tds,
                ' searching 'td' from the div finds them with True and finds none with False.
                If includechild Then
                    Return (From t As HtmlElement In res Select t).ToList
                Else
                    Dim l = (From t As HtmlElement In res Select t).ToList
                    Return (From t As HtmlElement In l Where t.Parent = el Select t).ToList
                End If
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Each single-element finder takes the first entry of its list search, so document order
    ''' decides which element wins when several match.
    ''' </summary>
    Function getObjectByClass(el As HtmlElement, tagName As String, className As String, Optional includechild As Boolean = True) As HtmlElement
        Dim l = getObjectListByClass(el, tagName, className, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return l.FirstOrDefault
        End If
        Return Nothing
    End Function

    Function getObjectByAttr(el As HtmlElement, tagName As String, attrName As String, attrValue As String, Optional includechild As Boolean = True) As HtmlElement

        Dim l = getObjectListByAttr(el, tagName, attrName, attrValue, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return l.FirstOrDefault
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Unlike the other finders, this one takes the document and uses its own ID lookup, with no
    ''' tag or child filter.
    ''' </summary>
    Function getObjectByID(el As HtmlDocument, ID As String) As HtmlElement
        Return el.GetElementById(ID)
    End Function

    Function getObjectByAttrRegEx(el As HtmlElement, tagName As String, attrName As String, attrValueRegEx As String, Optional includechild As Boolean = True, Optional iscontain As Boolean = False) As HtmlElement
        Dim l = getObjectListByAttrRegEx(el, tagName, attrName, attrValueRegEx, includechild, iscontain)
        If l IsNot Nothing AndAlso l.Count > 0 Then Return l.FirstOrDefault
        Return Nothing
    End Function

    Function getObjectByTag(el As HtmlElement, tagName As String, Optional includechild As Boolean = True) As HtmlElement
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then Return l.FirstOrDefault
        Return Nothing
    End Function

    ''' <summary>
    ''' Walks up one Parent at a time, recursively, and returns the nearest ancestor whose TagName
    ''' equals parentTag. obj itself is never tested, the comparison is case-sensitive, and Nothing
    ''' comes back once the top of the tree is passed.
    ''' </summary>
    Function getParent(obj As HtmlElement, parentTag As String) As HtmlElement
        If Not obj.Parent Is Nothing Then
            Dim p = obj.Parent
            If p.TagName = parentTag Then
                Return p
            Else
                Return getParent(p, parentTag)
            End If
        End If
        Return Nothing
    End Function
#End Region

#Region "List -> List"
    ''' <summary>
    ''' The List overloads apply the same filters as the HtmlElement ones, but start from the
    ''' combined descendants of every element in the given list.
    ''' </summary>
    Function getObjectListByClass(el As List(Of HtmlElement), tagName As String, className As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return (From e In l Where e.GetAttribute("className") = className Select e).ToList
        End If
        Return Nothing
    End Function

    Function getObjectListByAttr(el As List(Of HtmlElement), tagName As String, attrName As String, attrValue As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return (From e In l Where e.GetAttribute(attrName) = attrValue Select e).ToList
        End If
        Return Nothing
    End Function

    Function getObjectListByAttrRegEx(el As List(Of HtmlElement), tagName As String, attrName As String, attrValueRegEx As String, Optional includechild As Boolean = True, Optional iscontain As Boolean = False) As List(Of HtmlElement)
        Dim l = getObjectListByTag(el, tagName, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Dim objRegex As New Text.RegularExpressions.Regex(attrValueRegEx)
            If attrName = "class" Then attrName = "className"
            If Not iscontain Then
                Return (From e In l Let m = objRegex.Match(e.GetAttribute(attrName)) Where m.Success Select e).ToList
            Else
                Return (From e In l Let attrValue = e.GetAttribute(attrName) Where attrValue.Contains(attrValueRegEx) Select e).ToList
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Flattens the GetElementsByTagName results of each list element into one list, kept in list
    ''' order. Duplicates are not removed, so if one input element contains another, their shared
    ''' descendants appear more than once. An empty or missing input gives Nothing.
    ''' </summary>
    Function getObjectListByTag(el As List(Of HtmlElement), tagName As String, Optional includechild As Boolean = True) As List(Of HtmlElement)
        If el IsNot Nothing AndAlso el.Count > 0 Then
            If includechild Then
                Return (From t_el As HtmlElement In el Let t_ec = t_el.GetElementsByTagName(tagName) Where t_ec IsNot Nothing Select (From t As HtmlElement In t_ec Select t).ToList).SelectMany(Function(HtmlElement As List(Of HtmlElement)) HtmlElement).ToList
            Else
                ' Direct-child mode keeps, for each element, only the tagged descendants whose
                ' Parent is that element, and drops elements that have no such child before
                ' flattening.
                Return (From t_el As HtmlElement In el Let t_ec = t_el.GetElementsByTagName(tagName) Where t_ec IsNot Nothing Let t_ecl = (From t As HtmlElement In t_ec Select t).ToList Let t_ecl2 = (From u In t_ecl Where u.Parent = t_el Select u).ToList Where t_ecl2 IsNot Nothing AndAlso t_ecl2.Count > 0 Select t_ecl2).SelectMany(Function(HtmlElement As List(Of HtmlElement)) HtmlElement).ToList
            End If
        End If
        Return Nothing
    End Function

    Function getObjectByClass(el As List(Of HtmlElement), tagName As String, className As String, Optional includechild As Boolean = True) As HtmlElement
        Dim l = getObjectListByClass(el, tagName, className, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return l.FirstOrDefault
        End If
        Return Nothing
    End Function

    Function getObjectByAttr(el As List(Of HtmlElement), tagName As String, attrName As String, attrValue As String, Optional includechild As Boolean = True) As HtmlElement
        Dim l = getObjectListByAttr(el, tagName, attrName, attrValue, includechild)
        If l IsNot Nothing AndAlso l.Count > 0 Then
            Return l.FirstOrDefault
        End If
        Return Nothing
    End Function

    Function getObjectByAttrRegEx(el As List(Of HtmlElement), tagName As String, attrName As String, attrValueRegEx As String, Optional includechild As Boolean = True, Optional iscontain As Boolean = False) As HtmlElement
        Dim l = getObjectListByAttrRegEx(el, tagName, attrName, attrValueRegEx, includechild, iscontain)
        If l IsNot Nothing AndAlso l.Count > 0 Then Return l.FirstOrDefault
        Return Nothing
    End Function

    Function getObjectByTag(el As List(Of HtmlElement), tagName As String, Optional includechild As Boolean = True) As HtmlElement
        ' An empty or missing input list yields Nothing.
        If el IsNot Nothing AndAlso el.Count > 0 Then
            Dim l = getObjectListByTag(el, tagName, includechild)
            If l IsNot Nothing AndAlso l.Count > 0 Then Return l.FirstOrDefault
        End If
        Return Nothing
    End Function
#End Region

#Region "Actions"
    ''' <summary>
    ''' Fires the DOM member named by method, a click by default, and then reports through callback
    ''' once the page is idle. It gives True at once if ReadyState is Complete and the browser is
    ''' not busy. Otherwise it polls every 100 ms until that holds, or gives False once timeout
    ''' milliseconds have passed (default 120000, two minutes).
    ''' </summary>
    Sub Invoke(wb As WebBrowser, obj As HtmlElement, callback As Action(Of Boolean), Optional method As String = "click", Optional timeout As Integer = 120000)
        ' The name is read before the call so the failure log can still identify the element.
        Dim nm As String = obj.Name
        obj.InvokeMember(method)
        FuncTimer(Sub()
                      If wb.ReadyState = WebBrowserReadyState.Complete AndAlso Not wb.IsBusy Then
                          ClearMemory()
                          callback.Invoke(True)
                      Else
                          ' The deadline is fixed when polling starts, inside the first timer
                          ' tick, not at the moment InvokeMember ran.
                          Dim dt As Date = Now.AddMilliseconds(timeout)
                          Dim success As Boolean = True
                          ' The check returns True both on success and on timeout so the loop
                          ' stops either way; only the success flag tells the two apart.
                          DoUntilTimer(Function()
                                           If wb.ReadyState = WebBrowserReadyState.Complete AndAlso Not wb.IsBusy Then Return True
                                           If dt <= Now Then
                                               success = False
                                               Return True
                                           End If
                                           Return False
                                       End Function, Sub()
                                                         ' Only a timeout is logged, as a warning that names
                                                         ' the element and method, such as 'login_click()'.
                                                         If Not success Then WriteLog("Fail Invoke", nm & "_" & method & "()", EventLogEntryType.Warning)
                                                         ClearMemory()
                                                         callback.Invoke(success)
                                                     End Sub, 100)
                      End If
                  End Sub, 100)
    End Sub

    ''' <summary>
    ''' Fire-and-forget form: invokes the member and returns without waiting for any page activity.
    ''' </summary>
    Sub Invoke(obj As HtmlElement, Optional method As String = "click")
        Dim nm As String = obj.Name
        obj.InvokeMember(method)
    End Sub

    ''' <summary>
    ''' Attached by NavigateTo: any navigation whose URL contains about:blank is stopped, and
    ''' further navigation is switched off.
    ''' </summary>
    Private Sub wb_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs)
        If e.Url.ToString.Contains("about:blank") Then
            Dim wb = DirectCast(sender, WebBrowser)
            wb.Stop()
            wb.AllowNavigation = False
        End If
    End Sub

    ''' <summary>
    ''' Switches navigation back on after each completed navigation, undoing what wb_Navigating
    ''' turned off.
    ''' </summary>
    Private Sub wb_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs)
        Dim wb = DirectCast(sender, WebBrowser)
        wb.AllowNavigation = True
    End Sub

    ''' <summary>
    ''' Navigates in the browser's own frame and then waits as Invoke does: the callback gets True
    ''' once loading is complete, or False after timeout milliseconds.
    ''' </summary>
    Sub NavigateTo(wb As WebBrowser, url As String, callback As Action(Of Boolean), Optional timeout As Integer = 120000)
        ' The handlers and the script-error suppression are set up only when Tag is Nothing; a
        ' browser with a Tag set is just navigated.
        If wb.Tag IsNot Nothing Then
            wb.Navigate(url, "_self")
        Else
            AddHandler wb.Navigating, AddressOf wb_Navigating
            AddHandler wb.Navigated, AddressOf wb_Navigated
            wb.ScriptErrorsSuppressed = True
            wb.Navigate(url, "_self")
            ' AllowNavigation is switched on again after Navigate, since an earlier about:blank
            ' navigation may have turned it off.
            wb.AllowNavigation = True
        End If
        FuncTimer(Sub()
                      ' Mono has no engine behind WebBrowser (README): no page ever loads, so the
                      ' caller goes on at once.
                      If (wb.ReadyState = WebBrowserReadyState.Complete AndAlso Not wb.IsBusy) OrElse Type.GetType("Mono.Runtime") IsNot Nothing Then
                          ClearMemory()
                          callback.Invoke(True)
                      Else
                          ' The deadline and success flag are locals of each call, so separate
                          ' calls do not share them.
                          Dim dt As Date = Now.AddMilliseconds(timeout)
                          Dim success As Boolean = True
                          DoUntilTimer(Function()
                                           If wb.ReadyState = WebBrowserReadyState.Complete AndAlso Not wb.IsBusy Then Return True
                                           If dt <= Now Then
                                               success = False
                                               Return True
                                           End If
                                           Return False
                                       End Function, Sub()
                                                         ' The log text wraps the URL in an HTML anchor.
                                                         If Not success Then WriteLog("Fail Navigate", "url : <a href='" & url & "' target='_blank'>" & url & "</a>", EventLogEntryType.Warning)
                                                         ClearMemory()
                                                         callback.Invoke(success)
                                                     End Sub, 100)
                      End If
                  End Sub, 100)
    End Sub
#End Region

#Region "WaitForChange"
    ''' <summary>
    ''' Waits until el's InnerHtml stops changing and then calls callback, using sleep as the poll
    ''' interval. Nothing is called when el is Nothing, and this overload sets no time limit of its
    ''' own.
    ''' </summary>
    Sub WaitElementChange(el As HtmlElement, callback As Action, Optional sleep As Integer = 100)
        If Not el Is Nothing Then
            ' n is the number of unchanged polls the counter must reach. i counts unchanged polls
            ' in a row, and a change saves the new snapshot and resets i to 1. The unchanged poll
            ' after i reaches 5 sets i to -1, which ends the wait. From the start with no changes,
            ' that takes six polls: i goes 1, 2, 3, 4, 5, then -1.
            Dim n = 5
            Dim i As Integer = 0
            Dim t_text As String = el.InnerHtml
            DoLoopTimer(Sub()
                        End Sub, Function()
                                     If Not el Is Nothing AndAlso Not el.InnerHtml Is Nothing Then
                                         Dim Text As String = el.InnerHtml
                                         If t_text = Text Then
                                             If i < n Then
                                                 i += 1
                                             Else
                                                 i = -1
                                             End If
                                         Else
                                             t_text = Text
                                             i = 1
                                         End If
                                         If i = -1 Then Return True
                                         Return False
                                     Else
                                         If i < n Then
                                             Return False
                                         Else
                                             Return True
                                         End If
                                     End If
                                 End Function, Sub()
                                                   callback.Invoke()
                                               End Sub, sleep)
        End If

    End Sub

    ''' <summary>
    ''' Works in two phases on the whole page. First it waits for ReadyState Complete and not busy,
    ''' giving up after timeout milliseconds but going on either way. Then it runs the same
    ''' quiet-period count as the element overload, this time on the body's InnerHtml.
    ''' </summary>
    Sub WaitElementChange(wb As WebBrowser, callback As Action, Optional sleep As Integer = 100, Optional timeout As Integer = 120000)
        If wb IsNot Nothing Then
            FuncTimer(Sub()
                          Dim dt As Date = Now.AddMilliseconds(timeout)
                          DoUntilTimer(Function()
                                           If wb.ReadyState = WebBrowserReadyState.Complete AndAlso Not wb.IsBusy Then Return True
                                           ' A timeout ends the first phase without any failure
                                           ' signal, so the callback cannot tell it apart from a
                                           ' normal load.
                                           If dt <= Now Then Return True
                                           Return False
                                       End Function, Sub()
                                                         Dim n = 5
                                                         Dim i As Integer = 0
                                                         ' The snapshot is taken only after the first phase
                                                         ' ends, so the count measures changes made after
                                                         ' that point.
                                                         Dim t_text As String = If(wb.Document IsNot Nothing AndAlso wb.Document.Body IsNot Nothing, wb.Document.Body.InnerHtml, Nothing)
                                                         DoUntilTimer(Function()
                                                                          If wb.Document IsNot Nothing AndAlso wb.Document.Body IsNot Nothing Then
                                                                              Dim Text As String = wb.Document.Body.InnerHtml
                                                                              If t_text = Text Then
                                                                                  If i < n Then
                                                                                      i += 1
                                                                                  Else
                                                                                      i = -1
                                                                                  End If
                                                                              Else
                                                                                  t_text = Text
                                                                                  i = 1
                                                                              End If
                                                                              If i = -1 Then Return True
                                                                              Return False
                                                                          Else
                                                                              ' With no document or body, i is not advanced, so
                                                                              ' the wait stops here only if the count had already
                                                                              ' reached n.
                                                                              If i < n Then
                                                                                  Return False
                                                                              Else
                                                                                  Return True
                                                                              End If
                                                                          End If
                                                                      End Function, Sub()
                                                                                        callback.Invoke()
                                                                                    End Sub, sleep)
                                                     End Sub, sleep)
                      End Sub, 100)
        End If
    End Sub
#End Region
End Module
End Namespace
