' Stands in for the Facebook client library: this is the Facebook side it talks to, one XML file.
Imports System.Xml.Linq

Namespace store
''' <summary>
''' The file is facebook.xml in the folder named by the FB_DATA environment variable, or by default
''' the fb folder in the user's application data. Each account holds its targets, each target the
''' posts made there, each post its comments:
''' <code>
''' &lt;facebook&gt;
'''   &lt;account email="ann@example.com" pass="secret" id="1001" name="Ann"&gt;
'''     &lt;target id="1001" type="ownwall" name="Ann" /&gt;
'''     &lt;target id="2001" type="group" name="Cars for sale" member="1200" problem="true"&gt;
'''       &lt;post id="2001_1"&gt;&lt;comment id="1" email="ann@example.com" date="2027-03-04T05:06:07"&gt;up&lt;/comment&gt;&lt;/post&gt;
'''     &lt;/target&gt;
'''   &lt;/account&gt;
''' &lt;/facebook&gt;
''' </code>
''' AutoLogin keeps the browser's session there too, as &lt;session email="…" date="…" /&gt;. A missing
''' file is an empty store.
''' </summary>
Friend Module storeFunc
    Private ReadOnly lock As New Object

    Friend ReadOnly Property StoreFile As String
        Get
            Dim folder = Environment.GetEnvironmentVariable("FB_DATA")
            If String.IsNullOrEmpty(folder) Then folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "fb")
            Return IO.Path.Combine(folder, "facebook.xml")
        End Get
    End Property

    ''' <summary>
    ''' Runs action on the store under one lock, and writes the store back when action returns True.
    ''' The posts are worked on from background threads.
    ''' </summary>
    Friend Sub Use(action As Func(Of XDocument, Boolean))
        SyncLock lock
            Dim file = StoreFile
            Dim doc = If(IO.File.Exists(file), XDocument.Load(file), New XDocument(New XElement("facebook")))
            If action.Invoke(doc) Then doc.Save(file)
        End SyncLock
    End Sub

    Friend Function GetAccount(doc As XDocument, email As String) As XElement
        Return doc.Root.Elements("account").FirstOrDefault(Function(a) String.Equals(a.@email, email, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' The post with postid on the target targetid of the account email, or Nothing.
    ''' </summary>
    Friend Function GetPost(doc As XDocument, email As String, targetid As String, postid As String) As XElement
        Dim account = GetAccount(doc, email)
        If account Is Nothing Then Return Nothing
        Return (From t In account.Elements("target") Where t.@id = targetid
                From p In t.Elements("post") Where p.@id = postid Select p).FirstOrDefault
    End Function
End Module
End Namespace
