' Names two kinds of trial limit, each with a fixed integer value.
Namespace Licensing
    Friend Enum TrialLimit As Integer
        Trial_Days = 0
        Runtime_Minutes = 1
    End Enum
End Namespace
