// Compile-only stand-in for HelixToolkit.WpfExtended.ExtrudedVisual3D, an extension of the
// HelixToolkit 3-D rendering library, which is not available here; WPF does not run on this
// machine. Only the members that 001_CoilGenerator calls; the bodies store values and render
// nothing.
using System.Windows.Media;
using System.Windows.Media.Media3D;
using HelixToolkit.Wpf;

namespace HelixToolkit.WpfExtended
{
    /// <summary>
    /// A section extruded along a path. VariableXNormal is this extension's own property.
    /// </summary>
    public class ExtrudedVisual3D : MeshElement3D
    {
        public Point3DCollection Path { get; set; }

        public bool IsPathClosed { get; set; }

        public PointCollection Section { get; set; }

        public bool IsSectionClosed { get; set; }

        public Vector3D SectionXAxis { get; set; }

        public bool VariableXNormal { get; set; }
    }
}
