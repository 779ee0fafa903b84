// Compile-only stand-in for the HelixToolkit 3-D rendering library (namespace HelixToolkit.Wpf),
// which is not available here; WPF does not run on this machine. It holds only the types and
// members that 001_CoilGenerator calls, with the library's signatures. The bodies store values and
// render nothing.
using System;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Media.Media3D;

namespace HelixToolkit.Wpf
{
    /// <summary>
    /// A control holding a Viewport3D. Like the library, it puts a light visual into Children.
    /// </summary>
    public class HelixViewport3D : ItemsControl
    {
        private readonly Viewport3D viewport = new Viewport3D();

        public HelixViewport3D()
        {
            var lights = new Model3DGroup();
            lights.Children.Add(new AmbientLight(Colors.Gray));
            lights.Children.Add(new DirectionalLight(Colors.White, new Vector3D(-1, -1, -1)));
            this.viewport.Children.Add(new ModelVisual3D { Content = lights });
        }

        public Visual3DCollection Children
        {
            get { return this.viewport.Children; }
        }

        public void ZoomExtents(double animationTime = 0)
        {
        }

        public void ResetCamera()
        {
        }

        public void Export(string fileName)
        {
            throw new NotSupportedException("HelixToolkit stand-in: nothing is rendered, so nothing can be exported.");
        }
    }

    public abstract class MeshElement3D : ModelVisual3D
    {
        public Brush Fill { get; set; }

        public Material Material { get; set; }

        public void UpdateModel()
        {
        }
    }

    public class TubeVisual3D : MeshElement3D
    {
        public Point3DCollection Path { get; set; }

        public bool IsPathClosed { get; set; }

        public double Diameter { get; set; }

        public int ThetaDiv { get; set; }
    }

    public class PipeVisual3D : MeshElement3D
    {
        public Point3D Point1 { get; set; }

        public Point3D Point2 { get; set; }

        public double Diameter { get; set; }

        public double InnerDiameter { get; set; }
    }

    public class LinesVisual3D : ModelVisual3D
    {
        public Point3DCollection Points { get; set; }

        public Color Color { get; set; }

        public double Thickness { get; set; }
    }

    public static class MaterialHelper
    {
        public static Material CreateMaterial(Color color)
        {
            return new DiffuseMaterial(new SolidColorBrush(color));
        }
    }

    public static class Visual3DHelper
    {
        /// <summary>
        /// The union of the bounds of the children's models (empty here, as nothing is tessellated).
        /// </summary>
        public static Rect3D FindBounds(Visual3DCollection children)
        {
            Rect3D bounds = Rect3D.Empty;
            foreach (Visual3D child in children)
            {
                Model3D model = (child as ModelVisual3D)?.Content;
                if (model != null)
                {
                    bounds.Union(model.Bounds);
                }
            }
            return bounds;
        }
    }
}
