// Stand-in for VBRUN, the type library of the Visual Basic 6 run time, which is not to be had here.
// It holds only the type that AxJeweledButton.MousePointer names.
namespace VBRUN
{
    public enum MousePointerConstants
    {
    }
}
