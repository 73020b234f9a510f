''' <summary>
''' Defines a callback signature that takes no arguments and returns no value.
''' </summary>
Public Delegate Sub CallbackDelegate()
