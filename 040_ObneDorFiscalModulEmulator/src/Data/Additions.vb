Namespace Data

End Namespace

Namespace Globals

End Namespace

Namespace Ui

End Namespace

Namespace Tlac

End Namespace

Namespace Extensions

End Namespace

Namespace Communication

End Namespace

Namespace Business.Events

End Namespace

Namespace Business



End Namespace
