Namespace Model.Workflow

    ''' <summary>
    ''' Request declares no data members, so it travels as an empty data contract.
    ''' </summary>
    <DataContract>
    Public Class Request
    End Class

    ''' <summary>
    ''' A transition joins a source step to a destination step, and it carries each one by both id
    ''' and name.
    ''' </summary>
    <DataContract>
    Public Class Transition
        <DataMember> Public Property DestStepId As Integer
        <DataMember> Public Property DestStepName As String
        <DataMember> Public Property SourceStepId As Integer
        <DataMember> Public Property SourceStepName As String
        <DataMember> Public Property TransitionName As String
    End Class

    ''' <summary>
    ''' Each step carries its IsDeleted flag as a data member beside its id and name.
    ''' </summary>
    <DataContract>
    Public Class WFStep
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property StepId As Integer
        <DataMember> Public Property StepName As String
    End Class

End Namespace
