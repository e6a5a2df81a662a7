Imports FsprgEmbeddedStore
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Interaction
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Resources
Imports System.Windows.Forms.Integration

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, and other managed objects may
        ' already be finalized by then. The component list is therefore only disposed on an
        ' explicit Dispose. components stays Nothing when the designer created no components that
        ' need disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs outside the If, so the base form releases its window handle and child controls
        ' on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is Public and created along with the form, so callers can still read it through the
    ''' form reference after the window closes.
    ''' </summary>
    Public ds As New DataSet()
    Dim ProgressForm As Form    'Used to invoke Show Progress Form

    'Private Variables to Hold the Parameters passed on call
    Private ScreenPurpose As String
    Private ScreenMode As Short
    Private ScreenTitle As String
    Private TrialType As String
    Private blnUnlockCode As Boolean

    Private blnCreateForm As Boolean

    Private leftGroupWidth As Int32
    Private leftGroupHeight As Int32
    Private blnReadLicense As Boolean
    Private blnDeactivateImportLicense As Boolean
    ''' <summary>
    ''' Dim at class level is Private, the same as the Private fields around it. This starts at 0 on
    ''' each new form instance.
    ''' </summary>
    Dim workGetActivationMethod As Integer = 0

    ''' <summary>
    ''' This starts False for each new form instance, so nothing carries over from an earlier
    ''' dialog.
    ''' </summary>
    Dim blnLicenseDeactivate As Boolean = False
    Private _FSstoreParameters As StoreParameters
    Private _FScontroller As Controller
    ''' <summary>
    ''' This is Nothing until an order is assigned, so any code that reads it must check for Nothing
    ''' first.
    ''' </summary>
    Private _FSreceivedOrder As Model.Order
    ''' <summary>
    ''' In VB (4) sets the upper bound, not the length, so this array has five slots, indexes 0 to
    ''' 4. Every slot starts as Nothing until a StoreParameters is stored in it.
    ''' </summary>
    Private _FSstoreParametersAllProducts(4) As StoreParameters
    Private _FSsupported As Boolean
    Private _FSnumberOfSupportedProduct As Integer
    Private _wpfControl As WpfControlLibrary.StoreBrowser
    ''' <summary>
    ''' It is declared Short to match ScreenMode, so the saved value can be copied back without
    ''' conversion.
    ''' </summary>
    Private _screenModeBeforeBuy As Short  ' saved at box buy to restore if buy is not confirmed
    ''' <summary>
    ''' Same bounds as _FSstoreParametersAllProducts, indexes 0 to 4. Writing at index 5 or above
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Private _FSpurchasedProducts(4) As StoreParameters
    Private _FSnumberOfPurchasedProducts As Integer
    ''' <summary>
    ''' An Integer field starts at 0, which is also a valid slot index. Until it is set, it points
    ''' at the first product rather than at none.
    ''' </summary>
    Private _FSproductIndexToActivate As Integer

    ''' <summary>
    ''' InitializeComponent creates every control field declared above, and until it has run they
    ''' are Nothing. Any setup that touches a control has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
