using HelixToolkit.Wpf;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Media;
using System.Windows.Media.Media3D;

namespace CoilGenerator
{
    /// <summary>
    /// The 3-D view of MainWindow. Clear keeps the viewport's lights, and AddPoint draws the
    /// real-time preview as line segments, one LinesVisual3D per colour and thickness.
    /// </summary>
    public class HelixPlot : HelixViewport3D
    {
        Dictionary<(Color, double), LinesVisual3D> Lines = new Dictionary<(Color, double), LinesVisual3D>();
        Point3D? LastPoint;

        public Rect3D BoundingBox { get; set; }

        /// <summary>
        /// Removes every visual except the lights, which the viewport keeps in Children too.
        /// </summary>
        public void Clear()
        {
            for (int i = this.Children.Count - 1; i >= 0; i--)
            {
                if (!IsLight(this.Children[i]))
                    this.Children.RemoveAt(i);
            }
            this.Lines.Clear();
            this.LastPoint = null;
        }

        /// <summary>
        /// Draws a segment from the previous point to this one. The first point after Clear only
        /// starts the line.
        /// </summary>
        public void AddPoint(Point3D point, Color color, double thickness)
        {
            if (this.LastPoint.HasValue)
            {
                LinesVisual3D line;
                if (!this.Lines.TryGetValue((color, thickness), out line))
                {
                    line = new LinesVisual3D();
                    line.Color = color;
                    line.Thickness = thickness;
                    line.Points = new Point3DCollection();
                    this.Lines.Add((color, thickness), line);
                    this.Children.Add(line);
                }
                line.Points.Add(this.LastPoint.Value);
                line.Points.Add(point);
            }
            this.LastPoint = point;
        }

        /// <summary>
        /// A light visual holds a Light, or a group made of lights only.
        /// </summary>
        private static bool IsLight(Visual3D visual)
        {
            Model3D content = (visual as ModelVisual3D)?.Content;
            Model3DGroup group = content as Model3DGroup;
            return content is Light || (group != null && group.Children.All(m => m is Light));
        }
    }
}
