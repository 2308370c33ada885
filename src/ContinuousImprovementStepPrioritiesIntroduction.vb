Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit

''' <summary>
''' Opening page of the priorities wizard. It shows RTF content from the lookup table in a rich edit
''' control that the designer set up as read-only, with rulers, scrollbars and the popup menu
''' hidden.
''' </summary>
Public Class ContinuousImprovementStepPrioritiesIntroduction

#Region " Class Properties "
#End Region

#Region " Constructors "

   Public Sub New(ByRef toolInstance As ToolControl)
      MyBase.New(toolInstance)

      ' This call is required by the Windows Form Designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.

   End Sub

#End Region

#Region " Private Events and Methods "

   ''' <summary>
   ''' Only calls LoadData. No help panel change is made here, unlike the priority steps.
   ''' </summary>
   Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
      LoadData()
   End Sub

#End Region

#Region " Public Methods "

   Public Overrides Sub LoadData()

      ' Load the Rich Text Editor control
      Common.SetRichEditControlDefaultSettings(devRichEditControl, 1)
      ' The control gets the shared defaults first, then RTF read with the intro page key. A value
      ' that is not RTF markup would not display as formatted text.
      devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(RendaVia.Common.Tools.ContinuousImprovement, "continuous_improvement_priorities_intro_page")

   End Sub

   Public Overrides Sub SaveData()

   End Sub

   Public Overrides Function ValidateData() As Boolean
      ' Always returns True, since the page collects nothing and SaveData stores nothing.
      Return True
   End Function

#End Region

End Class
