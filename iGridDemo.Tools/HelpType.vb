''' <summary>
''' Two help kinds, named for sample descriptions and tips.
''' </summary>
Friend Enum HelpType
    SampleDesc
    Tip
End Enum
