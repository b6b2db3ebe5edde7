' Defines the data shapes for a track-map web service reply, as read and written by XmlSerializer,
' and the event plumbing for receiving that reply asynchronously. A TrkMap holds a string, an
' integer and an array of trkmapinfo records, and each record carries six string values and nine
' integer values. When an asynchronous GetTrackMap call finishes, its outcome arrives as a
' GetTrackMapCompletedEventArgs passed to a GetTrackMapCompletedEventHandler. Result then either
' throws the stored failure or cancellation, or returns the first returned object as a TrkMap.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsSOLVARA
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class trkmapinfo
        
        ''' <summary>
        ''' The fields back the public properties, and XmlSerializer reads and writes the
        ''' properties, not the fields. A string whose element is missing from the XML stays
        ''' Nothing.
        ''' </summary>
        Private tidField As String
        
        Private tcdField As String
        
        Private natField As String
        
        Private trkField As String
        
        Private sigField As String
        
        Private sptField As String
        
        ''' <summary>
        ''' Integer fields start at 0, so a missing element cannot be told apart from an explicit
        ''' zero.
        ''' </summary>
        Private iomField As Integer
        
        Private gtlField As Integer
        
        Private pleField As Integer
        
        Private codField As Integer
        
        Private shlField As Integer
        
        Private ewsField As Integer
        
        Private pydField As Integer
        
        Private eotField As Integer
        
        Private rtdField As Integer
        
        '''<remarks/>
        Public Property tid() As String
            Get
                ' Every property in both data classes is a plain pass-through with no validation,
                ' so any value, including Nothing, is stored as given.
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tcd() As String
            Get
                Return Me.tcdField
            End Get
            Set
                Me.tcdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nat() As String
            Get
                Return Me.natField
            End Get
            Set
                Me.natField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sig() As String
            Get
                Return Me.sigField
            End Get
            Set
                Me.sigField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iom() As Integer
            Get
                Return Me.iomField
            End Get
            Set
                Me.iomField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gtl() As Integer
            Get
                Return Me.gtlField
            End Get
            Set
                Me.gtlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ple() As Integer
            Get
                Return Me.pleField
            End Get
            Set
                Me.pleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cod() As Integer
            Get
                Return Me.codField
            End Get
            Set
                Me.codField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property shl() As Integer
            Get
                Return Me.shlField
            End Get
            Set
                Me.shlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ews() As Integer
            Get
                Return Me.ewsField
            End Get
            Set
                Me.ewsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pyd() As Integer
            Get
                Return Me.pydField
            End Get
            Set
                Me.pydField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eot() As Integer
            Get
                Return Me.eotField
            End Get
            Set
                Me.eotField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rtd() As Integer
            Get
                Return Me.rtdField
            End Get
            Set
                Me.rtdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gws.galvatec.com/")>  _
    Public Class TrkMap
        
        Private exmField As String
        
        ''' <summary>
        ''' nts is stored on its own, and nothing here keeps it equal to the length of the trk
        ''' array.
        ''' </summary>
        Private ntsField As Integer
        
        ''' <summary>
        ''' This is Nothing until it is set or deserialized, so callers must check for Nothing
        ''' before they index or loop over it.
        ''' </summary>
        Private trkField() As trkmapinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nts() As Integer
            Get
                Return Me.ntsField
            End Get
            Set
                Me.ntsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trk() As trkmapinfo()
            Get
                ' The getter returns the stored array reference itself, so a caller that changes
                ' elements changes this object's contents.
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTrackMapCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the values from the completed call, and Result reads only slot 0 as the
        ''' method's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in the same assembly creates these arguments.
        ''' Error, Cancelled and UserState are passed to the base class, which exposes them to
        ''' handlers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TrkMap
            Get
                ' The base-class check throws when the call failed or was cancelled. A handler
                ' must inspect Error and Cancelled first, or reading Result will raise instead of
                ' returning.
                Me.RaiseExceptionIfNecessary
                ' If slot 0 holds Nothing, the result is Nothing. If it holds an object of another
                ' type, CType throws InvalidCastException, and an empty results array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),TrkMap)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetTrackMapCompletedEventHandler(ByVal sender As Object, ByVal e As GetTrackMapCompletedEventArgs)
    
End Namespace
