' Defines three XML-serializable record classes, mrsp, mrlotto and mr10elotto, plus
' completion-argument classes and handler delegates for asynchronous web-service calls. The record
' classes hold values only: XmlSerializer reads and writes each public property as an element
' named after that property, inside the namespace set by XmlTypeAttribute. Each
' completion-argument class is built with an Object array of results, an exception, a cancelled
' flag and caller state. Its Result property rethrows any recorded failure and then casts element
' 0 to String or Boolean. Each delegate takes one of these argument types, except four that take
' the base AsyncCompletedEventArgs and so give handlers no Result. No state is shared between the
' classes; an argument object must be constructed with its results before Result is read.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' mrsp holds two String values and nine Integer values and has no behaviour beyond get and set.
''' XmlSerializer maps every public read/write property to a child element whose name matches the
''' property exactly, in the namespace given by XmlTypeAttribute. Renaming a property, changing its
''' letter case or changing that namespace therefore changes the XML it reads and writes.
''' SerializableAttribute makes the private fields the unit of runtime serialization, so renaming a
''' field also changes that form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://talrovik.it/")>  _
Public Class mrsp

    ''' <summary>
    ''' Backing field for conc. It starts as Nothing and stays Nothing when deserialized XML has no
    ''' conc element, so readers must expect Nothing when the element was absent.
    ''' </summary>
    Private concField As String

    ''' <summary>
    ''' Backing field for giorno, kept as raw text with no parsing, so whatever format the sender
    ''' used passes through unchanged and no format check happens here.
    ''' </summary>
    Private giornoField As String

    ''' <summary>
    ''' Backing field for anno. As an Integer it defaults to 0, so a record whose XML omits anno
    ''' reads back as 0 and cannot be told apart from an explicit 0. Text that is not a valid
    ''' integer makes deserialization throw instead.
    ''' </summary>
    Private annoField As Integer

    ''' <summary>
    ''' n1Field through n6Field are six independent Integer slots. Nothing here sorts them, checks a
    ''' range or rejects duplicates, so a 0 or a repeated number is stored exactly as received; any
    ''' such rule must live in the code that consumes mrsp.
    ''' </summary>
    Private n1Field As Integer

    Private n2Field As Integer

    Private n3Field As Integer

    Private n4Field As Integer

    Private n5Field As Integer

    Private n6Field As Integer

    ''' <summary>
    ''' jollyField is separate from the six numbered slots and follows the same rules: it defaults
    ''' to 0, has no range check and is not compared with n1 to n6, so it may equal one of them.
    ''' </summary>
    Private jollyField As Integer

    ''' <summary>
    ''' superstarField, like jollyField, is an unchecked Integer that defaults to 0; a record
    ''' missing this element deserializes with 0 here.
    ''' </summary>
    Private superstarField As Integer

    ''' <summary>
    ''' The setter stores the reference directly with no trimming or validation, and the getter
    ''' returns it as stored.
    ''' </summary>
    Public Property conc() As String
        Get
            Return Me.concField
        End Get
        Set
            Me.concField = value
        End Set
    End Property

    Public Property giorno() As String
        Get
            Return Me.giornoField
        End Get
        Set
            Me.giornoField = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any Int32, negative values included. XmlSerializer goes through this setter during
    ''' deserialization, so validation added here would also reject incoming documents that carry
    ''' such values.
    ''' </summary>
    Public Property anno() As Integer
        Get
            Return Me.annoField
        End Get
        Set
            Me.annoField = value
        End Set
    End Property

    ''' <summary>
    ''' n1 to n6 are separate properties rather than an array, so the XML holds six sibling
    ''' elements; setting n1 to 3 and n2 to 17 produces an element n1 containing 3 and an element n2
    ''' containing 17. Code that needs the numbers as a sequence must read each property in turn.
    ''' </summary>
    Public Property n1() As Integer
        Get
            Return Me.n1Field
        End Get
        Set
            Me.n1Field = value
        End Set
    End Property

    Public Property n2() As Integer
        Get
            Return Me.n2Field
        End Get
        Set
            Me.n2Field = value
        End Set
    End Property

    Public Property n3() As Integer
        Get
            Return Me.n3Field
        End Get
        Set
            Me.n3Field = value
        End Set
    End Property

    Public Property n4() As Integer
        Get
            Return Me.n4Field
        End Get
        Set
            Me.n4Field = value
        End Set
    End Property

    Public Property n5() As Integer
        Get
            Return Me.n5Field
        End Get
        Set
            Me.n5Field = value
        End Set
    End Property

    Public Property n6() As Integer
        Get
            Return Me.n6Field
        End Get
        Set
            Me.n6Field = value
        End Set
    End Property

    ''' <summary>
    ''' jolly reads and writes jollyField with no link to n1 through n6; setting it neither changes
    ''' nor checks the numbered slots.
    ''' </summary>
    Public Property jolly() As Integer
        Get
            Return Me.jollyField
        End Get
        Set
            Me.jollyField = value
        End Set
    End Property

    ''' <summary>
    ''' superstar, like jolly, is serialized as its own element and is not checked against the
    ''' numbered slots or against jolly.
    ''' </summary>
    Public Property superstar() As Integer
        Get
            Return Me.superstarField
        End Get
        Set
            Me.superstarField = value
        End Set
    End Property
End Class

''' <summary>
''' mrlotto holds two Strings (giorno and Ruota), anno and five Integer slots n1 to n5, and
''' serializes like mrsp: one element per public property, in the namespace set by XmlTypeAttribute.
''' It has no conc, n6, jolly or superstar member, so an mrsp document will not fill it completely
''' even where names overlap.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://talrovik.it/")>  _
Public Class mrlotto

    ''' <summary>
    ''' giornoField behaves like giorno in mrsp: raw text that is Nothing until set, or when the
    ''' element is absent.
    ''' </summary>
    Private giornoField As String

    ''' <summary>
    ''' ruotaField is free text; no set of allowed values is enforced, so any string, Nothing
    ''' included, reaches consumers.
    ''' </summary>
    Private ruotaField As String

    Private annoField As Integer

    ''' <summary>
    ''' n1Field to n5Field are five unchecked Integer slots that default to 0; an omitted element
    ''' leaves 0 in place.
    ''' </summary>
    Private n1Field As Integer

    Private n2Field As Integer

    Private n3Field As Integer

    Private n4Field As Integer

    Private n5Field As Integer

    Public Property giorno() As String
        Get
            Return Me.giornoField
        End Get
        Set
            Me.giornoField = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other members, this property name starts with a capital letter, and XmlSerializer
    ''' uses it unchanged as the element name. XML names are case-sensitive, so a document that
    ''' spells the element ruota in lower case would not fill it and the value would stay Nothing.
    ''' Renaming the property to match its field would change the expected XML.
    ''' </summary>
    Public Property Ruota() As String
        Get
            Return Me.ruotaField
        End Get
        Set
            Me.ruotaField = value
        End Set
    End Property

    ''' <summary>
    ''' Same rules as anno in mrsp: any Int32 is accepted, and an absent element gives 0.
    ''' </summary>
    Public Property anno() As Integer
        Get
            Return Me.annoField
        End Get
        Set
            Me.annoField = value
        End Set
    End Property

    Public Property n1() As Integer
        Get
            Return Me.n1Field
        End Get
        Set
            Me.n1Field = value
        End Set
    End Property

    Public Property n2() As Integer
        Get
            Return Me.n2Field
        End Get
        Set
            Me.n2Field = value
        End Set
    End Property

    Public Property n3() As Integer
        Get
            Return Me.n3Field
        End Get
        Set
            Me.n3Field = value
        End Set
    End Property

    Public Property n4() As Integer
        Get
            Return Me.n4Field
        End Get
        Set
            Me.n4Field = value
        End Set
    End Property

    ''' <summary>
    ''' n5 is the last numbered slot of mrlotto. Code that copies values between mrlotto and mrsp
    ''' must decide for itself what goes into the extra slots of mrsp.
    ''' </summary>
    Public Property n5() As Integer
        Get
            Return Me.n5Field
        End Get
        Set
            Me.n5Field = value
        End Set
    End Property
End Class

''' <summary>
''' mr10elotto carries conc, giorno, anno and twenty Integer slots, n1 to n20. It follows the field
''' naming and serialization rules of mrsp but has no jolly or superstar. As in the other records,
''' no relation between the slots is checked, so duplicates, zeros or unordered values pass through.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://talrovik.it/")>  _
Public Class mr10elotto

    ''' <summary>
    ''' conc is raw text, as in mrsp, and is Nothing when the element is missing.
    ''' </summary>
    Private concField As String

    Private giornoField As String

    Private annoField As Integer

    ''' <summary>
    ''' n1Field through n20Field are twenty independent Integer slots with the Integer default. A
    ''' partly filled record therefore deserializes with 0 in each missing slot; for example, a
    ''' document carrying only n1 to n18 leaves n19 and n20 at 0.
    ''' </summary>
    Private n1Field As Integer

    Private n2Field As Integer

    Private n3Field As Integer

    Private n4Field As Integer

    Private n5Field As Integer

    Private n6Field As Integer

    Private n7Field As Integer

    Private n8Field As Integer

    Private n9Field As Integer

    Private n10Field As Integer

    Private n11Field As Integer

    Private n12Field As Integer

    Private n13Field As Integer

    Private n14Field As Integer

    Private n15Field As Integer

    Private n16Field As Integer

    Private n17Field As Integer

    Private n18Field As Integer

    Private n19Field As Integer

    Private n20Field As Integer

    Public Property conc() As String
        Get
            Return Me.concField
        End Get
        Set
            Me.concField = value
        End Set
    End Property

    Public Property giorno() As String
        Get
            Return Me.giornoField
        End Get
        Set
            Me.giornoField = value
        End Set
    End Property

    ''' <summary>
    ''' anno here follows the same rules as in the other two records. There is no shared base type,
    ''' so a change to its type must be made in each class separately.
    ''' </summary>
    Public Property anno() As Integer
        Get
            Return Me.annoField
        End Get
        Set
            Me.annoField = value
        End Set
    End Property

    ''' <summary>
    ''' Each nN property passes straight through to its field. There is no indexer or array, so
    ''' looping over the slots needs reflection or an explicit list of the twenty properties.
    ''' </summary>
    Public Property n1() As Integer
        Get
            Return Me.n1Field
        End Get
        Set
            Me.n1Field = value
        End Set
    End Property

    Public Property n2() As Integer
        Get
            Return Me.n2Field
        End Get
        Set
            Me.n2Field = value
        End Set
    End Property

    Public Property n3() As Integer
        Get
            Return Me.n3Field
        End Get
        Set
            Me.n3Field = value
        End Set
    End Property

    Public Property n4() As Integer
        Get
            Return Me.n4Field
        End Get
        Set
            Me.n4Field = value
        End Set
    End Property

    Public Property n5() As Integer
        Get
            Return Me.n5Field
        End Get
        Set
            Me.n5Field = value
        End Set
    End Property

    Public Property n6() As Integer
        Get
            Return Me.n6Field
        End Get
        Set
            Me.n6Field = value
        End Set
    End Property

    Public Property n7() As Integer
        Get
            Return Me.n7Field
        End Get
        Set
            Me.n7Field = value
        End Set
    End Property

    Public Property n8() As Integer
        Get
            Return Me.n8Field
        End Get
        Set
            Me.n8Field = value
        End Set
    End Property

    Public Property n9() As Integer
        Get
            Return Me.n9Field
        End Get
        Set
            Me.n9Field = value
        End Set
    End Property

    Public Property n10() As Integer
        Get
            Return Me.n10Field
        End Get
        Set
            Me.n10Field = value
        End Set
    End Property

    Public Property n11() As Integer
        Get
            Return Me.n11Field
        End Get
        Set
            Me.n11Field = value
        End Set
    End Property

    Public Property n12() As Integer
        Get
            Return Me.n12Field
        End Get
        Set
            Me.n12Field = value
        End Set
    End Property

    Public Property n13() As Integer
        Get
            Return Me.n13Field
        End Get
        Set
            Me.n13Field = value
        End Set
    End Property

    Public Property n14() As Integer
        Get
            Return Me.n14Field
        End Get
        Set
            Me.n14Field = value
        End Set
    End Property

    Public Property n15() As Integer
        Get
            Return Me.n15Field
        End Get
        Set
            Me.n15Field = value
        End Set
    End Property

    Public Property n16() As Integer
        Get
            Return Me.n16Field
        End Get
        Set
            Me.n16Field = value
        End Set
    End Property

    Public Property n17() As Integer
        Get
            Return Me.n17Field
        End Get
        Set
            Me.n17Field = value
        End Set
    End Property

    Public Property n18() As Integer
        Get
            Return Me.n18Field
        End Get
        Set
            Me.n18Field = value
        End Set
    End Property

    Public Property n19() As Integer
        Get
            Return Me.n19Field
        End Get
        Set
            Me.n19Field = value
        End Set
    End Property

    ''' <summary>
    ''' n20 is the highest slot. Adding more requires a new field and property pair and changes the
    ''' XML shape the serializer reads and writes.
    ''' </summary>
    Public Property n20() As Integer
        Get
            Return Me.n20Field
        End Get
        Set
            Me.n20Field = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps the outcome passed to a VerificaUserCompletedEventHandler. The base
''' AsyncCompletedEventArgs keeps the error, the cancelled flag and the caller's user state; this
''' subclass adds only the raw results array and a typed view of its first element. The
''' completion-argument classes below follow the same pattern and differ only in name and in the
''' type Result returns.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VerificaUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Refers to the array passed to the constructor, not a copy; only element 0 is ever read, and
    ''' any further elements are ignored.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Declared Friend, so only code in the same assembly can create these arguments. Passing
    ''' Nothing for results is harmless only when exception is set or cancelled is True, because
    ''' Result throws in those cases before it touches the array.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Result is the only way to reach the payload. Reading it after a failed or cancelled
    ''' operation throws instead of returning a value, so handlers that want to avoid exceptions
    ''' should test Error and Cancelled first.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when an
            ' error was recorded, and otherwise an InvalidOperationException when Cancelled is
            ' True. results is indexed only when neither case applies.
            Me.RaiseExceptionIfNecessary
            ' CType converts element 0 using VB conversion rules: a String comes back unchanged,
            ' Nothing stays Nothing, and another value such as the Integer 5 becomes the text 5. A
            ' results array that is Nothing or empty throws NullReferenceException or
            ' IndexOutOfRangeException here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for a MandaFileCompletedEventHandler. Result returns element 0 of the
''' stored array as a String, after the same error and cancellation checks as
''' VerificaUserCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class MandaFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Paired with GetUserFileListCompletedEventHandler. Result is typed as String, so whatever
''' structure the payload has reaches handlers as one string value that they must parse themselves.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserFileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Paired with DeleteUserFileCompletedEventHandler. Its outcome reaches handlers as a String taken
''' from results(0), not as a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DeleteUserFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for GetUserFileCompletedEventHandler. The payload is read from results(0) as a String,
''' so it arrives as text rather than as a byte array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Carries its outcome to a GetCommunityFileCompletedEventHandler. It has the same shape as
''' GetUserFileCompletedEventArgs, but the two are distinct types and neither can be passed to the
''' other's handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCommunityFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Holds the String result for GetUserFileStatusCompletedEventHandler. A results array with no
''' elements fails on indexing once the error and cancellation checks have passed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserFileStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for SetUserFileStatusCompletedEventHandler. Result still returns a String taken
''' from results(0), using the same conversion as the other String-valued classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SetUserFileStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Delivered to EsisteUserFileCompletedEventHandler. Result is a String, not a Boolean, so callers
''' must compare the returned text themselves; a Nothing element yields Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EsisteUserFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as GetUserFileListCompletedEventArgs, paired with
''' GetCommunityFileListCompletedEventHandler; only element 0 of results is exposed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCommunityFileListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for CheckSoftwareCompletedEventHandler. Result converts element 0 to String, so a
''' payload that is not a string becomes its text form instead of causing a failure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckSoftwareCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Payload for GetCombinazioniCompletedEventHandler, returned as a single String after
''' RaiseExceptionIfNecessary has cleared the error and cancellation cases.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCombinazioniCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' The first of the five argument classes whose Result is Boolean, used with
''' VeificaConcorsoCompletedEventHandler. Renaming the class means updating that delegate, which
''' names this type in its signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VeificaConcorsoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to Boolean follows VB rules: Nothing becomes False, a Boolean passes through,
            ' and the text True or False is parsed. A missing value therefore looks exactly like a
            ' real False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Paired with GetCombinazioniIDCompletedEventHandler. It is a separate type from
''' GetCombinazioniCompletedEventArgs even though both read results(0) as a String in the same way.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCombinazioniIDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' String-valued arguments for GetMRInfoAggCompletedEventHandler; the result is exposed only
''' through Result and is read on each access.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetMRInfoAggCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for RemoveMRInfoAggCompletedEventHandler. Even for this removal-named operation the
''' result is text, so callers interpret the returned String themselves.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RemoveMRInfoAggCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for GetSTNCompletedEventHandler, with element 0 converted to String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetSTNCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for GetUXNCompletedEventHandler; it has the same structure as
''' GetSTNCompletedEventArgs but is a separate type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUXNCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Paired with AddSistemoneCompletedEventHandler. Unlike AddLotto, AddSuperEnalotto and
''' Add10eLotto, whose arguments return Boolean, this add-named class returns a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AddSistemoneCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for ListaSistemoniCompletedEventHandler. Any list arrives as a single String in
''' results(0), so splitting it is left to the handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ListaSistemoniCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for ListaSchedineCompletedEventHandler, with the same single-String payload as
''' ListaSistemoniCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ListaSchedineCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for PrendiSchedinaCompletedEventHandler. Result throws rather than returning
''' Nothing when Error is set or Cancelled is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PrendiSchedinaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for InfoSistemoneCompletedEventHandler, exposing results(0) as a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class InfoSistemoneCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for GetLastNewsCompletedEventHandler. The payload is one String, and a Nothing element
''' is returned as Nothing rather than causing a failure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLastNewsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Boolean-valued arguments for AggiungiPrevisioniCompletedEventHandler. As with
''' VeificaConcorsoCompletedEventArgs, a Nothing element reads as False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AggiungiPrevisioniCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' A results array holding the text True or False converts to the matching Boolean.
            ' Text that is not a Boolean makes this cast throw InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' String-valued arguments for InfoPrevisioniCompletedEventHandler, paired with
''' AggiungiPrevisioniCompletedEventArgs only by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class InfoPrevisioniCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Boolean result for AddSuperEnalottoCompletedEventHandler. Handlers cannot tell a False payload
''' from an absent one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AddSuperEnalottoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for GetCombinazioniSECompletedEventHandler, a third String-valued combination class
''' kept separate from GetCombinazioniCompletedEventArgs and GetCombinazioniIDCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCombinazioniSECompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Boolean result for Add10eLottoCompletedEventHandler, converted with the same VB rules as the
''' other Boolean-valued classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Add10eLottoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' The last argument class, with a Boolean result for AddLottoCompletedEventHandler; reading Result
''' after a failure throws instead of returning False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AddLottoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for VerificaUser completion. sender is the object that raised the event, and e
''' exposes Result, Error, Cancelled and UserState. The delegates below repeat this shape, each
''' bound to its own argument type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub VerificaUserCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaUserCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub MandaFileCompletedEventHandler(ByVal sender As Object, ByVal e As MandaFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetUserFileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserFileListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub DeleteUserFileCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUserFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetUserFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetCommunityFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetCommunityFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetUserFileStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserFileStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub SetUserFileStatusCompletedEventHandler(ByVal sender As Object, ByVal e As SetUserFileStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub EsisteUserFileCompletedEventHandler(ByVal sender As Object, ByVal e As EsisteUserFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetCommunityFileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCommunityFileListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub CheckSoftwareCompletedEventHandler(ByVal sender As Object, ByVal e As CheckSoftwareCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetCombinazioniCompletedEventHandler(ByVal sender As Object, ByVal e As GetCombinazioniCompletedEventArgs)

''' <summary>
''' Takes the base AsyncCompletedEventArgs, so a handler can inspect Error, Cancelled and UserState
''' but has no Result to read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub AggiungiConcorsoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Paired with the Boolean-valued VeificaConcorsoCompletedEventArgs; reading e.Result throws when
''' e.Error is set or e.Cancelled is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub VeificaConcorsoCompletedEventHandler(ByVal sender As Object, ByVal e As VeificaConcorsoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetCombinazioniIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetCombinazioniIDCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetMRInfoAggCompletedEventHandler(ByVal sender As Object, ByVal e As GetMRInfoAggCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub RemoveMRInfoAggCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveMRInfoAggCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetSTNCompletedEventHandler(ByVal sender As Object, ByVal e As GetSTNCompletedEventArgs)

''' <summary>
''' Like AggiungiConcorsoCompletedEventHandler, this handler receives only the base completion
''' arguments, with no typed Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub RemcodeSTNCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetUXNCompletedEventHandler(ByVal sender As Object, ByVal e As GetUXNCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub AddSistemoneCompletedEventHandler(ByVal sender As Object, ByVal e As AddSistemoneCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub ListaSistemoniCompletedEventHandler(ByVal sender As Object, ByVal e As ListaSistemoniCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub ListaSchedineCompletedEventHandler(ByVal sender As Object, ByVal e As ListaSchedineCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub PrendiSchedinaCompletedEventHandler(ByVal sender As Object, ByVal e As PrendiSchedinaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub InfoSistemoneCompletedEventHandler(ByVal sender As Object, ByVal e As InfoSistemoneCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetLastNewsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastNewsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub AggiungiPrevisioniCompletedEventHandler(ByVal sender As Object, ByVal e As AggiungiPrevisioniCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub InfoPrevisioniCompletedEventHandler(ByVal sender As Object, ByVal e As InfoPrevisioniCompletedEventArgs)

''' <summary>
''' Uses the base AsyncCompletedEventArgs, so a handler learns only whether the operation failed or
''' was cancelled, plus its user state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub AggNowCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Paired with AddSuperEnalottoCompletedEventArgs, whose Result is Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub AddSuperEnalottoCompletedEventHandler(ByVal sender As Object, ByVal e As AddSuperEnalottoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetCombinazioniSECompletedEventHandler(ByVal sender As Object, ByVal e As GetCombinazioniSECompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub Add10eLottoCompletedEventHandler(ByVal sender As Object, ByVal e As Add10eLottoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub AddLottoCompletedEventHandler(ByVal sender As Object, ByVal e As AddLottoCompletedEventArgs)

''' <summary>
''' Uses the base AsyncCompletedEventArgs; no Calcola10eLotto argument class appears among the
''' classes above, so handlers have no Result to read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub Calcola10eLottoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
