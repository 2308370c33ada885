Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit

''' <summary>
''' Closing page of the priorities wizard. It holds no input and fills a read-only rich edit control
''' with RTF text from the lookup table.
''' </summary>
Public Class ContinuousImprovementStepPrioritiesComplete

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
   ''' Unlike the priority steps, this handler leaves the help panel setting unchanged and only
   ''' calls LoadData.
   ''' </summary>
   Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
      LoadData()
   End Sub

#End Region

#Region " Public Methods "

   Public Overrides Sub LoadData()
      ' Load the Rich Text Editor control
      Common.SetRichEditControlDefaultSettings(devRichEditControl, 1)
      ' The shared default settings are applied to the control before the RTF is assigned. The
      ' stored value goes straight into RtfText, so it is treated as RTF markup.
      devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(RendaVia.Common.Tools.ContinuousImprovement, "continuous_improvement_priorities_complete_page")

   End Sub

   Public Overrides Sub SaveData()

   End Sub

   Public Overrides Function ValidateData() As Boolean
      ' Always returns True. The page accepts no input, and SaveData writes nothing.
      Return True
   End Function

#End Region

End Class
