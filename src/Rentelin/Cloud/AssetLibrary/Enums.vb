' Three enums: library node origin, root sort category, and combinable visibility flags where None
' means no bits set.
Namespace Rentelin.Cloud.AssetLibrary
Public Enum NodeType
    FactoryLibrary = 0
    MyLibrary = 1
End Enum

Public Enum SortRootCategory
    Fixtures
    Materials
    Models
End Enum

<Flags()> Public Enum AssetVisibleFor
    None = 0
    Realizzer = 2 ^ 0
    ShowTime = 2 ^ 1
End Enum
End Namespace
