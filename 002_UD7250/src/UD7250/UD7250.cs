/*
 * Declares a parameterless callback delegate type that returns nothing.
 */
using System.Runtime.CompilerServices;

namespace UD7250
{
    public delegate void COSCallbackDelegate();
}
