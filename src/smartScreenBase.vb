Imports DevExpress.XtraEditors
''' <summary>
''' Base XtraForm for screens. The two-argument constructor stores SmartObjectID and keeps the
''' designer caption when strCaption is null or empty.
''' </summary>
Public Class smartScreenBase
    Inherits XtraForm
    Private FSmartObjectID As String
    Public Property SmartObjectID() As String
        Get
            Return FSmartObjectID
        End Get
        Set(ByVal value As String)
            FSmartObjectID = value
        End Set
    End Property
    ''' <summary>
    ''' Only this constructor sets the window icon.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.iCclientsocket_64
    End Sub

    Public Sub New(ByVal strObjectID As String, ByVal strCaption As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FSmartObjectID = strObjectID
        If Not String.IsNullOrEmpty(strCaption) Then
            Me.Text = strCaption
        End If
    End Sub
End Class
