Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts

''' <summary>
''' Page for the financial priorities step. It mirrors the clinical step, but reads its instruction
''' from its own lookup key and places the label slightly lower.
''' </summary>
Public Class ContinuousImprovementStepPrioritiesFinancial

#Region " Constructors "

   Public Sub New(toolInstance As ToolControl)
      ' The tool instance reaches the base class before the designer controls are created, because
      ' ToolInstance.DB is used during Load.
      MyBase.New(toolInstance)

      ' This call is required by the Windows Form Designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.

   End Sub

#End Region

#Region " Private Events and Methods "

   ''' <summary>
   ''' Turns off the owning tool's help panel, then loads the instructions before LoadData.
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

      ' Text stored under the financial instruction key replaces the label's design-time text. The
      ' label allows HTML strings and grows vertically from a 700 by 45 minimum, so formatted or
      ' long text stays visible within the scrollable area.
      lblInstruction.Text = ToolInstance.DB.GetLookupValue(RendaVia.Common.Tools.ContinuousImprovement, "continuous_improvement_priorities_financial_instruction")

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
