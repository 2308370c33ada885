Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports System.Data.SqlClient
Imports DevExpress.Office.Utils

''' <summary>
''' Page for the clinical priorities step. Its only content is the designer's instruction label,
''' which is filled from the tool's lookup table when the page loads.
''' </summary>
Public Class ContinuousImprovementStepPrioritiesClinical

#Region " Constructors "

   Public Sub New(toolInstance As ToolControl)
      ' The tool instance is handed to the base class first, because ToolInstance.DB is read later
      ' during Load.
      MyBase.New(toolInstance)

      ' This call is required by the Windows Form Designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.

   End Sub

#End Region

#Region " Private Events and Methods "

   ''' <summary>
   ''' Hides the help panel, then loads the instruction text ahead of LoadData, so the label's
   ''' design-time text is replaced as the page first loads.
   ''' </summary>
   Private Sub PracticeProfileStepDemographics_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

      ' Prevent the Help Filterpane from loading
      ToolInstance.HelpPanelAvailable = False


      ' Load all page components
      LoadInstructions()
      LoadData()
   End Sub

#End Region

#Region " Public Methods "

   Public Sub LoadInstructions()

      ' The lookup is keyed by the Continuous Improvement tool plus a per-step key. The label
      ' accepts HTML strings and auto-sizes vertically from a 700 by 45 minimum, so longer
      ' formatted text makes the label taller.
      lblInstruction.Text = ToolInstance.DB.GetLookupValue(RendaVia.Common.Tools.ContinuousImprovement, "continuous_improvement_priorities_clinical_instruction")

   End Sub
   Public Overrides Sub LoadData()
   End Sub

   Public Overrides Sub SaveData()
   End Sub

   Public Overrides Function ValidateData() As Boolean
      Return True
   End Function

#End Region

End Class
