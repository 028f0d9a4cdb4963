''' <summary>
''' Sound identifiers; only an expand/collapse entry is defined.
''' </summary>
Public Enum Sound
    ExpandCollapse
End Enum
