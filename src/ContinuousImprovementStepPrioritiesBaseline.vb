Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts

''' <summary>
''' Page for the baseline priorities step. Its designer part adds no child controls, so it shows
''' only the inherited scrollable area: dark gray inside a WhiteSmoke page.
''' </summary>
Public Class ContinuousImprovementStepPrioritiesBaseline

#Region " Constructors "

   Public Sub New(toolInstance As ToolControl)
      ' The tool instance goes to the base class before InitializeComponent builds the designer
      ' layout.
      MyBase.New(toolInstance)

      ' This call is required by the Windows Form Designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.

   End Sub

#End Region

#Region " Private Events and Methods "

   ''' <summary>
   ''' Runs when the page loads. It turns the help panel off on the owning tool, then calls
   ''' LoadInstructions before LoadData, the same order the clinical and financial steps use.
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
   End Sub

   Public Overrides Sub LoadData()
   End Sub

   Public Overrides Sub SaveData()
   End Sub

   Public Overrides Function ValidateData() As Boolean
      Return True
   End Function

   Private Sub GridControl1_Click(sender As Object, e As EventArgs)

   End Sub
#End Region

End Class
