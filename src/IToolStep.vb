''' <summary>
''' Sets the contract a tool drives on each step: LoadData on entry, ValidateData before advancing,
''' where False keeps the step on screen, and SaveData on advancing, which may be skipped when the
''' tool ends without saving.
''' </summary>
Public Interface iToolStep
    ''' <summary>
    ''' Load data from manager to step controls, this needs to fire when entering a new step
    ''' </summary>
    Sub LoadData()

    ''' <summary>
    ''' Save from step control data to manager, this needs to fire when moveing to next step.
    ''' It does not need to fire if user choses to end tool and end without saving
    ''' </summary>
    Sub SaveData()

    ''' <summary>
    ''' Validate Data before moveing to next step. If it returns false Tool does not move to next step, but stays on the present screen
    ''' </summary>
    Function ValidateData() As Boolean
End Interface
