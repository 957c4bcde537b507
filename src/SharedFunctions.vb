''' <summary>
''' Defines value types for fuzzy set memberships and servo motor state.
''' </summary>
Module SharedFunctions
    Structure FuzzyInputTable
        Dim LowerMembership, MiddleMembership, UpperMembership As Single
    End Structure
    Structure Motor
        Dim CurrentPosition, IntendedPosition, LowerLimit, UpperLimit, MovementsPerSample As Integer
    End Structure
End Module
