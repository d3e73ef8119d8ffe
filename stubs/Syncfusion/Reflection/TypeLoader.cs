// Stand-in for Syncfusion's design-time type loader (Syncfusion.Reflection.TypeLoader). VeldaZa only
// declares a field of this type and calls nothing on it, so it is a plain component.
using System.ComponentModel;

namespace Syncfusion.Reflection
{
    public class TypeLoader : Component
    {
    }
}
