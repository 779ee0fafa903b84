/*
 * Builds a 3D model of a wound coil from a two-column CSV and draws it with HelixToolkit, either
 * as a round tube or as a rectangular section extruded along the path. Column A holds a cumulative
 * wind count and column B an axial position. On load, a settings dialog supplies the wire and
 * bobbin sizes, the CSV is read into two string lists, and Generate_Start resets the shared state
 * and starts InstantGen on a background worker. InstantGen walks the rows and, for each one,
 * starts Ae on a new worker that appends one helical segment of points to TubePoints; the checker
 * flag hands control back and forth so segments run strictly in order, while FinalCom and
 * Cancel_Operation coordinate the end of a run and cancellation. Ae also records Layers entries
 * that split the path at every layer change and direction reversal, and the layer list and the
 * analysis slider later use them to show parts of the finished path.
 */
using HelixToolkit.Wpf;
using Microsoft.Win32;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Threading;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media;
using System.Windows.Media.Media3D;
using ExtrudedVisual3D = HelixToolkit.WpfExtended.ExtrudedVisual3D;

namespace CoilGenerator
{
    /// <summary>
    /// Interaction logic for MainWindow.xaml
    /// </summary>
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            InitializeComponent();
        }
        /// <summary>
        /// Names the control groups that DisableControls and EnableControls switch through their
        /// flags, plus None and Import.
        /// </summary>
        public enum Exclude
        {
            None,
            Import,
            Radio_Buttons,
            Resolution,
            LineThickness,
            LayerList,
            Clear,
            Generate
        }
        /// <summary>
        /// When true, Ae skips the overlap search, so every point stays on layer 1 and the coil
        /// keeps a single radius.
        /// </summary>
        bool IsSingleLayer = false;
        /// <summary>
        /// Height of the rectangular section, and the radial step per layer for that wire type.
        /// </summary>
        double WireHeight;
        /// <summary>
        /// Length of the bobbin pipe, which is drawn from X 0 toward negative X.
        /// </summary>
        double Bwidth;
        double BDiameter;
        /// <summary>
        /// Absolute column B value of the row being wound; Ae turns it into the X at which the
        /// segment ends.
        /// </summary>
        double Pitch;
        /// <summary>
        /// Turns of the current segment, set by InstantGen before each Ae run.
        /// </summary>
        double Winds;
        /// <summary>
        /// Points per turn; Ae multiplies it by Winds to get the number of steps in a segment.
        /// </summary>
        double Res;
        double LineThickness;
        /// <summary>
        /// Round-wire diameter, width of the rectangular section, and the amount IsMinMax widens
        /// layer ranges by.
        /// </summary>
        double Wiresize;
        /// <summary>
        /// Worker for the segment in progress; a new one is created for each row.
        /// </summary>
        BackgroundWorker MainBw;
        Color Wirecolor;
        /// <summary>
        /// The StartUp dialog must be accepted before anything else, because ImportTemp and
        /// Generate_Start read the wire and bobbin sizes it returns. If it is not accepted, the
        /// window closes after an error message.
        /// </summary>
        private void Grid_Loaded(object sender, RoutedEventArgs e)
        {
            StartUp StartupForm = new StartUp();
            if (StartupForm.ShowDialog() == true)
            {                
                this.Wiresize = StartupForm.Get_Wiresize();
                this.WireHeight = StartupForm.Get_Wireheight();
                this.BDiameter = StartupForm.Get_Diameter();
                this.Show_Bobbin = StartupForm.Get_Core_Type();
                this.Wiretype = StartupForm.Get_Wire_Type();
                this.IsSingleLayer = StartupForm.Get_IsSingleLayer();
                // The dialog also fills the wire resolution, resolution and line thickness boxes,
                // which Generate_Start parses.
                this.WireRes_tb.Text = StartupForm.Get_Wire_Res().ToString();
                this.Res_tb.Text = StartupForm.Get_Res().ToString();
                this.LineThick_tb.Text = StartupForm.Get_Line_Thickness().ToString();
                // The CSV has to be loaded before Generate_Start, which loops over listA, listB
                // and CSVlinecount.
                ImportTemp();
                Generate_Start();
                return;
            }
            MessageBox.Show("Error Collecting data", "Error", MessageBoxButton.OK);
            this.Close();
            return;
        }
        /// <summary>
        /// Queue of points waiting to be drawn live. Ae appends to it and PlotData empties it on
        /// the UI thread, copying and clearing it under the lock.
        /// </summary>
        List<Point3DPlus> points = new List<Point3DPlus>();
        /// <summary>
        /// A path point together with the colour and thickness that PlotData passes to
        /// plot.AddPoint.
        /// </summary>
        struct Point3DPlus
        {
            public Point3D point;
            public Color color;
            public double thickness;
            public Point3DPlus(Point3D point,Color color, double thickness)
            {
                this.point = point;
                this.color = color;
                this.thickness = thickness;
            }
        }
        /// <summary>
        /// Path that the analysis slider trims: the full TubePoints after generation or after
        /// choosing "All Layers", or the joined segments of the selected layer.
        /// </summary>
        Point3DCollection LayerPath = new Point3DCollection();
        /// <summary>
        /// One collection per segment of the selected layer, filled by
        /// Layer_ListBox_SelectionChanged.
        /// </summary>
        private List<Point3DCollection> LayerPathList = new List<Point3DCollection>();
        TubeVisual3D TmpTube = new TubeVisual3D();
        /// <summary>
        /// Tubes built for the selected layer's segments, one per Layers record.
        /// </summary>
        private List<TubeVisual3D> TubeList = new List<TubeVisual3D>();
        List<ExtrudedVisual3D> ETList = new List<ExtrudedVisual3D>();
        /// <summary>
        /// Number of divisions around the round tube (ThetaDiv); Generate_Start overwrites it from
        /// WireRes_tb.
        /// </summary>
        int WireRes = 24;
        string LogStr = "";
        /// <summary>
        /// Direction the winding is currently travelling along X. Ae flips it when the sign of a
        /// segment's travel changes, and widens layer ranges only while it is true.
        /// </summary>
        bool Xright = true;

        /// <summary>
        /// Layer of the point being generated: 1 plus the number of recorded ranges that overlap
        /// it.
        /// </summary>
        double layer = 1;
        public void LowerSlider_ValueChanged(object sender, EventArgs e)
        {

        }
        LinesVisual3D Lines = new LinesVisual3D();
        private void ImportTemp()
        {
            string tempPath = Path.GetTempPath();
            this.DisableControls();
            string Finalpath = Path.Combine(Path.GetTempPath(), "Coil.csv");
            if (!File.Exists(Finalpath) || Finalpath == null)
            {
                MessageBox.Show("Script does not exist at location.");
                this.Close();
            }
            else
            {
                // The first pass only sizes the progress bar: splitting on newlines and dropping
                // empty strings counts the non-blank lines.
                string[] lineCount = new StreamReader(Finalpath).ReadToEnd().Split('\n');
                var list = lineCount.ToList();
                list.RemoveAll(p => string.IsNullOrEmpty(p));
                lineCount = list.ToArray();
                CSVlinecount = lineCount.Length;
                Pbar.Maximum = CSVlinecount;
                int empty_counter = 0;
                using (StreamReader sr = new StreamReader(Finalpath))
                {
                    this.listA = new List<string>();
                    this.listB = new List<string>();
                    double DW = 0;
                    while (!sr.EndOfStream)
                    {
                        string[] columns = sr.ReadLine().Split(',');
                        // A 0,0 row is counted but not stored, so the row indices of listA and
                        // listB skip it.
                        if (Convert.ToDouble(columns[0]) == 0 && Convert.ToDouble(columns[1]) == 0)
                        {
                            empty_counter++;
                        }
                        else
                        {
                            listA.Add(columns[0]);
                            listB.Add(columns[1]);
                        }
                        Pbar.Value += 1;
                        // The largest column B value, taken over all rows including skipped ones,
                        // becomes the bobbin width unless the override box is checked.
                        DW = Convert.ToDouble(columns[1]) > DW ? Convert.ToDouble(columns[1]) : DW;
                    }
                    this.btnCSV_Instant.IsEnabled = true;
                    Actual_Bobbin_Width = DW;
                }
                // The count drops to the stored rows because InstantGen advances Pbar once per
                // stored row.
                CSVlinecount -= empty_counter;
                Total_tb.Text = Convert.ToString(CSVlinecount);
                Pbar.Maximum = CSVlinecount;
                Current_tb.Text = "0";
                ListA_tb.Text = "0";
                ListB_tb.Text = "0";
            }
            // Re-enables every group; the DisableControls call at the start kept the inputs locked
            // while the file was read.
            this.EnableControls(true, true, true, true, true, true, true);
            return;
        }
        bool Show_Bobbin = false;
        /// <summary>
        /// Rebuilds tube1's mesh from its current Path; RealTime_UpdateMethod queues it at
        /// background dispatcher priority.
        /// </summary>
        private void PlotNew()
        {
            tube1.UpdateModel();
        }
        /// <summary>
        /// Runs on the UI thread and moves every queued point into the plot. It zooms to fit only
        /// while CancelZoom is false, which InstantGen keeps for the first row alone. The queue is
        /// copied and cleared inside the lock so that Ae can keep appending. PointsCom is set last
        /// because Ae, in increment mode, spins until it becomes true.
        /// </summary>
        private void PlotData()
        {
            if (!CancelZoom)
            {
                this.plot.ZoomExtents(5);
            }
            if (points.Count == 1)
            {
                Point3DPlus TMP;
                lock (points)
                {
                    TMP = points[0];
                    points.Clear();
                }
                this.plot.AddPoint(TMP.point, TMP.color, TMP.thickness);
            }
            else
            {
                Point3DPlus[] TMPList;
                lock (points)
                {
                    TMPList = points.ToArray();
                    points.Clear();
                }
                foreach (var item in TMPList)
                {
                    this.plot.AddPoint(item.point, item.color, item.thickness);
                }
            }
            PointsCom = true;
        }

        /// <summary>
        /// Handshake between InstantGen and Ae. InstantGen sets it before starting a segment and
        /// waits while it stays true; Ae runs its loop while it is true and clears it when the
        /// segment ends.
        /// </summary>
        bool checker = false;
        /// <summary>
        /// Zooms to fit and then resets the camera, so the reset view is the one that remains.
        /// </summary>
        private void btnZoom_Click(object sender, RoutedEventArgs e)
        {
            this.plot.ZoomExtents(500);
            this.plot.ResetCamera();
        }

        /// <summary>
        /// Clears only what the plot shows; TubePoints, LayerPoints and the loaded rows are kept.
        /// </summary>
        private void BtnClear_Click(object sender, RoutedEventArgs e)
        {
            this.plot.Clear();
        }

        private void BtnResCamera_Click(object sender, RoutedEventArgs e)
        {
            this.plot.ResetCamera();
        }

        /// <summary>
        /// Set for every row after the first, so live drawing zooms to fit only during the first
        /// segment.
        /// </summary>
        bool CancelZoom = false;

        /// <summary>
        /// PlotData sets this once a batch has been drawn; Ae clears it before queueing a batch and
        /// waits for it.
        /// </summary>
        bool PointsCom = false;

        /// <summary>
        /// True while a single layer is shown.
        /// </summary>
        bool Layer_Switch = false;
        /// <summary>
        /// Number of segments added for the selected layer; it also indexes the tube or extrusion
        /// that was just added.
        /// </summary>
        int TL_Count = 0;
        /// <summary>
        /// Point total of the selected layer's segments, used as the slider maximum.
        /// </summary>
        int TotalCount = 0;
        /// <summary>
        /// Largest column B value read from the CSV.
        /// </summary>
        double Actual_Bobbin_Width = 0;
        /// <summary>
        /// Strict test Min &lt; Result &lt; Max, with both bounds converted to double, so a value
        /// equal to either bound returns false.
        /// </summary>
        private bool IsMinMax(double Result, int Min, int Max)
        {
            if ((Result > Convert.ToDouble(Min))&&(Result < Convert.ToDouble(Max)))
                return true;
            else
                return false;
        }
        /// <summary>
        /// Inclusive range test that accepts the bounds in either order and, when OffsetByWiresize
        /// is set, widens both ends by Wiresize. Ae passes Xright as that flag. Example: Min 5, Max
        /// 2, Wiresize 1 with the offset on gives the range 1 to 6, so 6 matches and 6.1 does not.
        /// </summary>
        private bool IsMinMax(double Result, double Min, double Max, bool OffsetByWiresize)
        {
            double TMinVal = Min;
            double TMaxVal = Max;
            if (Min > Max)
            {
                TMinVal = Max;
                TMaxVal = Min;
            }

            if(OffsetByWiresize)
            {
                TMinVal -= Wiresize;
                TMaxVal += Wiresize;
            }
            if ((Result >= TMinVal) && (Result <= TMaxVal))
                return true;
            else
                return false;
        }

        /// <summary>
        /// Exports the current plot as Ortho.obj.
        /// </summary>
        private void Export_bt_Click(object sender, RoutedEventArgs e)
        {
            ExportModel("Ortho");
        }
        /// <summary>
        /// Writes the plot to C:\tmp\ under the given name with an .obj extension;
        /// Directory.CreateDirectory does nothing when the folder already exists.
        /// </summary>
        private void ExportModel(string fileName)
        {
            Directory.CreateDirectory(@"C:\tmp\");
            this.plot.Export(@"C:\tmp\" + fileName + ".obj");
        }

        /// <summary>
        /// Builds a closed cross-section outline for the extruded wire, centred on the origin,
        /// Wiresize wide and WireHeight high. CornerRadius is capped at half the smaller side. A
        /// positive value cuts each corner with one straight chamfer and gives eight points,
        /// starting on the left edge and running counter-clockwise; zero or less gives the plain
        /// four-corner rectangle in the same order. Example: Wiresize 2, WireHeight 1 and
        /// CornerRadius 0.3 give MaxRad 0.5, half sizes 1 and 0.5, and a first point of (-1, -0.2).
        /// </summary>
        public PointCollection CreateSection(double CornerRadius,int Resolution)
        {
            double CornerRad = CornerRadius;
            PointCollection points = new PointCollection();
            double WireWidth = Wiresize;
            double WireHeight = this.WireHeight;
            double MaxRad = 0;
            if (WireWidth < WireHeight)
                MaxRad = WireWidth / 2;
            else
                MaxRad = WireHeight / 2;
            CornerRad = CornerRad > MaxRad ? MaxRad : CornerRad;
            if (CornerRad > 0)
            {
                for (int i = 0; i < Resolution; i++)
                {
                }
                WireWidth /= 2;
                WireHeight /= 2;
                points.Add(new Point(0 - WireWidth,           0 - WireHeight + CornerRad));
                points.Add(new Point(0 - WireWidth + CornerRad,           0 - WireHeight));
                points.Add(new Point(WireWidth - CornerRad,   0 - WireHeight));
                points.Add(new Point(WireWidth,                           0 - WireHeight + CornerRad));
                points.Add(new Point(WireWidth,                               WireHeight - CornerRad));
                points.Add(new Point(WireWidth - CornerRad,               WireHeight));
                points.Add(new Point(0 - WireWidth + CornerRad,               WireHeight));
                points.Add(new Point(0 - WireWidth,                       WireHeight - CornerRad));
            }
            else
            {
                WireWidth /= 2;
                WireHeight /= 2;
                points.Add(new Point(0 - WireWidth, 0 - WireHeight));
                points.Add(new Point(WireWidth,     0 - WireHeight));
                points.Add(new Point(WireWidth, WireHeight));
                points.Add(new Point(0 - WireWidth, WireHeight));
            }
            return points;
        }
        /// <summary>
        /// Same outline, but the chamfer is a percentage of the largest one allowed. The starting
        /// value Wiresize + WireHeight is above half the smaller side for any positive sizes, so
        /// the clamp always selects that half before scaling. Example: Wiresize 2, WireHeight 1 and
        /// Percentage 40 give 0.5 × 0.4 = 0.2 and a first point of (-1, -0.3). Every caller in this
        /// class passes 40.
        /// </summary>
        public PointCollection CreateSection(int Percentage, int Resolution)
        {
            PointCollection Points = new PointCollection();
            double WireWidth = Wiresize;
            double WireHeight = this.WireHeight;
            
            double CornerRad = WireWidth + WireHeight;
            double MaxRad = 0;
            if (WireWidth < WireHeight)
                MaxRad = WireWidth / 2;
            else
                MaxRad = WireHeight / 2;
            CornerRad = CornerRad > MaxRad ? MaxRad : CornerRad;
            CornerRad = CornerRad * (Convert.ToDouble(Percentage) / 100);
            if (CornerRad > 0)
            {
                for (int i = 0; i < Resolution; i++)
                {
                }
                WireWidth /= 2;
                WireHeight /= 2;
                Points.Add(new Point(0 - WireWidth, 0 - WireHeight + CornerRad));
                Points.Add(new Point(0 - WireWidth + CornerRad, 0 - WireHeight));
                Points.Add(new Point(WireWidth - CornerRad, 0 - WireHeight));
                Points.Add(new Point(WireWidth, 0 - WireHeight + CornerRad));
                Points.Add(new Point(WireWidth, WireHeight - CornerRad));
                Points.Add(new Point(WireWidth - CornerRad, WireHeight));
                Points.Add(new Point(0 - WireWidth + CornerRad, WireHeight));
                Points.Add(new Point(0 - WireWidth, WireHeight - CornerRad));
            }
            else
            {
                WireWidth /= 2;
                WireHeight /= 2;
                Points.Add(new Point(0 - WireWidth, 0 - WireHeight));
                Points.Add(new Point(WireWidth, 0 - WireHeight));
                Points.Add(new Point(WireWidth, WireHeight));
                Points.Add(new Point(0 - WireWidth, WireHeight));
            }
            return Points;
        }
        /// <summary>
        /// Rebuilds the 3D view for the chosen list entry. It is ignored while generating is true,
        /// so clearing and refilling the list after a run does not trigger it. "All Layers", the
        /// last entry, redraws the whole TubePoints path and enables the slider. "Layer n", at
        /// index n - 1, adds one visual per Layers record whose Layer equals n, taking points from
        /// Start up to but not including Last, and disables the slider.
        /// </summary>
        private void Layer_ListBox_SelectionChanged(object sender, System.Windows.Controls.SelectionChangedEventArgs e)
        {
            if (!generating)
            {
                TotalCount = 0;
                TL_Count = 0;
                this.plot.Clear();
                // The entry text that InstantGen sets when filling the list decides which mode is
                // used.
                if((this.Layer_ListBox.Items.GetItemAt(this.Layer_ListBox.SelectedIndex) as ListBoxItem).Content == "All Layers")
                {
                    this.Test_Slide.IsEnabled = true;
                    Active = true;
                    this.Layer_Switch = false;
                    // Wiretype false is the round wire, drawn as a tube whose diameter comes from
                    // the override box or from Wiresize.
                    if (Wiretype == false)
                    {
                        this.tube1 = new TubeVisual3D();
                        this.tube1.Path = this.TubePoints;
                        this.tube1.Diameter = (Override_Settings.IsChecked.Value) ? Convert.ToDouble(CSV_WireSize_tb.Text) : this.Wiresize;
                        this.tube1.Fill = Brushes.Goldenrod;
                        this.tube1.IsPathClosed = false;
                        this.tube1.ThetaDiv = this.WireRes;
                        this.plot.Children.Add(tube1);
                    }
                    else
                    {
                        this.E3D = new ExtrudedVisual3D();
                        this.E3D.Path = TubePoints;
                        this.E3D.Section = CreateSection(40, 1);
                        this.E3D.IsSectionClosed = true;
                        this.E3D.SectionXAxis = new Vector3D(9999, 555, 11);
                        this.E3D.VariableXNormal = true;
                        this.E3D.Fill = Brushes.Silver;
                        this.E3D.IsPathClosed = false;
                        this.plot.Children.Add(E3D);
                    }
                    // The slider trims a copy of the full path; setting its value to the maximum
                    // shows all of it.
                    LayerPath = TubePoints.Clone();
                    this.Test_Slide.Maximum = this.TubePoints.Count;
                    this.Test_Slide.Maximum = this.TubePoints.Count;
                    this.Test_Slide.Value = this.Test_Slide.Maximum;
                }
                else
                {
                    Active = false;
                    this.Test_Slide.IsEnabled = false;
                    Layer_Switch = true;
                    this.TubeList = new List<TubeVisual3D>();
                    this.ETList = new List<ExtrudedVisual3D>();
                    LayerPathList = new List<Point3DCollection>();
                    LayerPath = new Point3DCollection();
                    // Records are stored in the order they were wound, so a layer's segments are
                    // added in that order.
                    for (int i = 0; i < LayerPoints.Count; i++)
                    {
                        if (LayerPoints[i].Layer == Layer_ListBox.SelectedIndex + 1)
                        {
                            TL_Count += 1;
                            TmpTube = new TubeVisual3D();
                            Point3DCollection tmp = new Point3DCollection();
                            // Start and Last index TubePoints directly, because Ae's counter
                            // equals the index of the point it has just appended.
                            for (int j = LayerPoints[i].Start;
                                    j < LayerPoints[i].Last; j++)
                            {
                                tmp.Add(TubePoints[j + 0]);
                                LayerPath.Add(TubePoints[j + 0]);
                            }
                            if (Wiretype == false)
                            {
                                TmpTube.Path = tmp;
                                TmpTube.Diameter = (Override_Settings.IsChecked.Value) ? Convert.ToDouble(CSV_WireSize_tb.Text) : this.Wiresize;
                                TmpTube.Fill = Brushes.Goldenrod;
                                TmpTube.IsPathClosed = false;
                                TmpTube.ThetaDiv = this.WireRes;
                                TubeList.Add(TmpTube);

                                this.plot.Children.Add(TubeList[TL_Count - 1]);
                            }
                            else
                            {
                                this.E3D = new ExtrudedVisual3D();
                                this.E3D.Path = TubePoints;
                                this.E3D.Section = CreateSection(40, 1);
                                this.E3D.IsSectionClosed = true;
                                this.E3D.SectionXAxis = new Vector3D(9999, 555, 11);
                                this.E3D.VariableXNormal = true;
                                this.E3D.Fill = Brushes.Silver;
                                this.E3D.IsPathClosed = false;
                                ETList.Add(E3D);
                                this.plot.Children.Add(ETList[TL_Count - 1]);
                            }
                            // LayerPathList keeps each segment, LayerPath holds them joined, and
                            // TotalCount their point total for the slider maximum.
                            LayerPathList.Add(tmp.Clone());
                            TotalCount += tmp.Count;
                            this.Test_Slide.Maximum = this.TotalCount;
                            this.Test_Slide.Value = this.Test_Slide.Maximum;
                        }
                    }
                    
                }
                // The bobbin pipe from the last generation is added again because plot.Clear
                // removed it.
                if (Show_Bobbin)
                {
                    this.plot.Children.Add(Pv);
                }
            }
        }
        /// <summary>
        /// Shows a CSV open dialog and returns the chosen path, or null when the dialog is
        /// cancelled.
        /// </summary>
        private string SelectedFile()
        {
            var opendlg = new OpenFileDialog();
            opendlg.DefaultExt = ".png";
            opendlg.Filter = "CSV Files (*.csv)|*.csv";
            if (opendlg.ShowDialog() == true)
            {
                string filename = opendlg.FileName;
                return filename;
            }
            return null;
        }
        /// <summary>
        /// Same two-pass reader as ImportTemp, but for a file the user picks. On cancel, the
        /// previously loaded rows stay and the controls are enabled again.
        /// </summary>
        private void ImportScript()
        {
            this.DisableControls();
            string script = this.SelectedFile();
            if (script != null)
            {
                string[] lineCount = new StreamReader(script).ReadToEnd().Split('\n');
                var list = lineCount.ToList();
                list.RemoveAll(p => string.IsNullOrEmpty(p));
                lineCount = list.ToArray();
                CSVlinecount = lineCount.Length;
                Pbar.Maximum = CSVlinecount;
                int empty_counter = 0;
                using (StreamReader sr = new StreamReader(script))
                {
                    this.listA = new List<string>();
                    this.listB = new List<string>();
                    double DW = 0;
                    while (!sr.EndOfStream)
                    {
                        string[] columns = sr.ReadLine().Split(',');
                        if (Convert.ToDouble(columns[0]) == 0 && Convert.ToDouble(columns[1]) == 0)
                        {
                            empty_counter++;
                        }
                        else
                        {
                            listA.Add(columns[0]);
                            listB.Add(columns[1]);
                        }
                        Pbar.Value += 1;
                        DW = Convert.ToDouble(columns[1]) > DW ? Convert.ToDouble(columns[1]) : DW;
                    }
                    this.btnCSV_Instant.IsEnabled = true;
                    Actual_Bobbin_Width = DW;
                }
                CSVlinecount -= empty_counter;
                Total_tb.Text = Convert.ToString(CSVlinecount);
                Pbar.Maximum = CSVlinecount;
                Current_tb.Text = "0";
                ListA_tb.Text = "0";
                ListB_tb.Text = "0";
            }
            this.EnableControls(true, true, true, true, true, true, true);
            return;
        }
        private void BtnCSVimport_Click(object sender, RoutedEventArgs e)
        {
            ImportScript();
        }
        /// <summary>
        /// 0 while running, 1 once Cancel is clicked, 2 after Ae has seen the request and stopped;
        /// InstantGen's waiting loop watches for 2.
        /// </summary>
        int Cancel_Operation = 0;
        TubeVisual3D tube1;
        /// <summary>
        /// Only raises the request; Ae acts on it at its next point.
        /// </summary>
        private void CSVCancel_but_Click(object sender, RoutedEventArgs e)
        {
            this.Cancel_Operation = 1;
        }
        /// <summary>
        /// True while the finished model is being built on the UI thread, so the layer list handler
        /// ignores the list changes made then.
        /// </summary>
        bool generating = false;
        /// <summary>
        /// Number of stored CSV rows, after 0,0 rows are removed.
        /// </summary>
        int CSVlinecount = 0;
        /// <summary>
        /// Column A strings, the cumulative wind counts.
        /// </summary>
        List<string> listA;
        /// <summary>
        /// Column B strings, the axial positions.
        /// </summary>
        List<string> listB;
        /// <summary>
        /// Appends the point held in G_X, G_Y and G_Z to the path.
        /// </summary>
        private void AddTubePoint()
        {
            this.TubePoints.Add(new Point3D(G_X, G_Y, G_Z));
        }

        /// <summary>
        /// Worker that runs InstantGen for one generation.
        /// </summary>
        BackgroundWorker CSVpoll;
        /// <summary>
        /// End point of the last finished segment; XPos is also where the next segment starts along
        /// X.
        /// </summary>
        public double XPos;
        public double YPos;
        public double ZPos;
        bool Running = false;
        bool LogBl = false;
        /// <summary>
        /// Index of the last point Ae appended to TubePoints; it starts at -1 so the first point
        /// gets index 0.
        /// </summary>
        int counter = 0;
        /// <summary>
        /// 0 while rows remain, 1 once InstantGen has issued every row, 2 when the last layer
        /// record is closed or the run was cancelled. InstantGen waits for 2 before building the
        /// model.
        /// </summary>
        int FinalCom = 0;
        string Log_str = "";
        double PrevPosition = 0;
        List<Vector> LayerCoords;
        /// <summary>
        /// Shows progress for row Hcount, the same updates InstantGen makes inline; it touches
        /// controls, so it must run on the UI thread.
        /// </summary>
        private void UpdateTextboxes()
        {
            this.Pbar.Value += 1;
            this.Current_tb.Text = Convert.ToString(Hcount + 1);
            this.ListA_tb.Text = listA[Hcount];
            this.ListB_tb.Text = listB[Hcount];
        }
        /// <summary>
        /// Sets each group's IsEnabled to the flag given, so passing true enables that group. The
        /// increments box follows the radio-button flag only in real-time mode.
        /// </summary>
        private void DisableControls(bool Radio_Buttons, bool Resolution, bool LineThickness, bool LayerList, bool Clear, bool Generate, bool WireRes)
        {
            this.Realtime_RB.IsEnabled = Radio_Buttons;
            this.Instant_RB.IsEnabled = Radio_Buttons;
            this.Res_tb.IsEnabled = Resolution;
            this.WireRes_tb.IsEnabled = WireRes;
            this.LineThick_tb.IsEnabled = LineThickness;
            this.Layer_ListBox.IsEnabled = LayerList;
            this.btnClear.IsEnabled = Clear;
            this.btnCSV_Instant.IsEnabled = Generate;
            if (RealtimeUpdate)
                this.Increments_ch.IsEnabled = Radio_Buttons;
        }
        /// <summary>
        /// Disables every input, including the increments box whatever the mode.
        /// </summary>
        private void DisableControls()
        {
            this.Realtime_RB.IsEnabled = false;
            this.Instant_RB.IsEnabled = false;
            this.Res_tb.IsEnabled = false;
            this.WireRes_tb.IsEnabled = false;
            this.LineThick_tb.IsEnabled = false;
            this.Layer_ListBox.IsEnabled = false;
            this.btnClear.IsEnabled = false;
            this.btnCSV_Instant.IsEnabled = false;
            this.Increments_ch.IsEnabled = false;
        }
        /// <summary>
        /// Sets each group's IsEnabled to its flag; the increments box is touched only in real-time
        /// mode, the only mode it applies to.
        /// </summary>
        private void EnableControls(bool Radio_Buttons, bool Resolution, bool LineThickness, bool LayerList, bool Clear, bool Generate, bool WireRes)
        {
            this.Realtime_RB.IsEnabled = Radio_Buttons;
            this.Instant_RB.IsEnabled = Radio_Buttons;
            this.Res_tb.IsEnabled = Resolution;
            this.WireRes_tb.IsEnabled = WireRes;
            this.LineThick_tb.IsEnabled = LineThickness;
            this.Layer_ListBox.IsEnabled = LayerList;
            this.btnClear.IsEnabled = Clear;
            this.btnCSV_Instant.IsEnabled = Generate;
            if (RealtimeUpdate)
                this.Increments_ch.IsEnabled = Radio_Buttons;
        }
        /// <summary>
        /// Enables every input; the increments box is enabled only in real-time mode.
        /// </summary>
        private void EnableControls()
        {
            this.Realtime_RB.IsEnabled = true;
            this.Instant_RB.IsEnabled = true;
            this.Res_tb.IsEnabled = true;
            this.WireRes_tb.IsEnabled = true;
            this.LineThick_tb.IsEnabled = true;
            this.Layer_ListBox.IsEnabled = true;
            this.btnClear.IsEnabled = true;
            this.btnCSV_Instant.IsEnabled = true;
            if (RealtimeUpdate)
                this.Increments_ch.IsEnabled = true;
        }

        /// <summary>
        /// Point indices at which segments begin, starting with 0; Ae adds one at each boundary and
        /// one closing index on the last row.
        /// </summary>
        List<int> LayerStartList;
        /// <summary>
        /// Set by InstantGen for the last row so that Ae adds the closing index to LayerStartList
        /// once.
        /// </summary>
        bool lastCount = false;
        /// <summary>
        /// Set for a row whose wind count does not increase; Ae then moves the wire along X at a
        /// fixed angle.
        /// </summary>
        bool NoWinds = false;
        /// <summary>
        /// Pause per live-drawn point in 100 ns ticks, the unit TimeSpan(long) uses.
        /// </summary>
        long DrawSpeed = 0;
        /// <summary>
        /// Chosen with the radio buttons; when true, Ae draws points while it generates them.
        /// </summary>
        bool RealtimeUpdate = false;
        /// <summary>
        /// One run of the path at one layer and in one direction. Start and Last bound a half-open
        /// index range into TubePoints, Layer is the layer number counted from 1, and Xpos_Start
        /// and Xpos_End are the X values at its ends, which Ae tests later turns against.
        /// </summary>
        struct Layers
        {
            public int Start;
            public int Last;
            public int Layer;
            public double Xpos_Start;
            public double Xpos_End;

            public Layers(int Start, int Last, int Layer, double Xpos_Start, double Xpos_End)
            {
                this.Start = Start;
                this.Last = Last;
                this.Layer = Layer;
                this.Xpos_End = Xpos_End;
                this.Xpos_Start = Xpos_Start;
            }
        }
        /// <summary>
        /// Record being filled; Ae closes it and starts a new one at each boundary.
        /// </summary>
        Layers Layer_v = new Layers();
        /// <summary>
        /// Turns completed by earlier segments, so each segment's angle continues where the
        /// previous one stopped.
        /// </summary>
        double PrevTMPres = 0;
        /// <summary>
        /// The full generated path; points are appended only on the UI thread.
        /// </summary>
        Point3DCollection TubePoints;
        int start;
        /// <summary>
        /// Index of the row currently being wound.
        /// </summary>
        int Hcount;
        double G_X;
        double G_Y;
        double G_Z;

        /// <summary>
        /// Resets every part of the generation state, then starts InstantGen on a new worker. The
        /// reset must finish first, because the worker reads these fields straight away. The text
        /// boxes are read here, on the UI thread, because WPF controls cannot be read from the
        /// workers. With the override box checked, wire size, bobbin width and diameter come from
        /// its text boxes instead of the dialog and the CSV. Stop_Line_tb must hold an integer, or
        /// Convert.ToInt32 throws.
        /// </summary>
        private void Generate_Start()
        {
            this.Active = false;
            this.Gen_Text.Visibility = Visibility.Visible;
            this.DisableControls();
            // Drops live points still queued from an earlier run.
            points.Clear();
            this.PrevTMPres = 0;
            this.DrawInc = (RealtimeUpdate) ? Increments_ch.IsChecked.Value : false;
            this.Cancel_Operation = 0;
            this.checker = false;
            this.start = 0;
            this.plot.ResetCamera();
            this.FinalCom = 0;
            this.lastCount = false;
            this.layer = 1;
            this.Xright = true;
            this.LayerStartList = new List<int>();
            this.LayerStartList.Add(0);
            this.counter = -1;
            this.TubePoints = new Point3DCollection();
            this.LogStr = "";
            Pbar.Value = 0;
            this.CancelZoom = false;
            // Removes the previous model before live points of the new run appear.
            this.plot.Clear();
            this.Layer_v = new Layers();
            this.Layer_v.Start = 0;
            this.PrevLayer = 1;
            this.Layer_v.Xpos_Start = 0;
            this.LayerPoints = new List<Layers>();
            // Bobbin width is the largest column B value from the CSV unless the override box
            // supplies one.
            this.Bwidth = (Override_Settings.IsChecked.Value) ? Convert.ToDouble(CSV_B_Width_tb.Text) : this.Actual_Bobbin_Width;
            this.BDiameter = (Override_Settings.IsChecked.Value) ? Convert.ToDouble(CSV_B_Diameter_tb.Text) : BDiameter;
            // The validation accepts any number above zero, so a decimal is rounded up to the
            // next whole division (Convert.ToInt32 rejects decimal text).
            this.WireRes = Convert.ToInt32(Math.Ceiling(Convert.ToDouble(WireRes_tb.Text)));
            this.Res = Convert.ToInt32(Math.Ceiling(Convert.ToDouble(Res_tb.Text)));
            this.LineThickness = Convert.ToDouble(LineThick_tb.Text);
            this.Wirecolor = Colors.Black;
            this.Wiresize = (Override_Settings.IsChecked.Value) ? Convert.ToDouble(CSV_WireSize_tb.Text) : this.Wiresize;
            this.SAL = StopAtLine.IsChecked.Value;
            this.LineStop = Convert.ToInt32(Stop_Line_tb.Text);
            this.XPos = 0;
            this.Log_str = "";
            this.Running = true;
            this.LayerCoords = new List<Vector>();
            this.LogBl = this.Debug_check.IsChecked.Value;
            // A new worker for every run, with its handler attached before RunWorkerAsync.
            this.CSVpoll = new BackgroundWorker();
            this.CSVpoll.DoWork += this.InstantGen;
            this.CSVpoll.RunWorkerAsync();
        }
        /// <summary>
        /// True only for text that parses to a number above zero; parse errors return false.
        /// Example: "0" and "abc" both fail, "0.5" passes.
        /// </summary>
        private static bool IsTextConvertable(string text)
        {
            try
            {
                if (Convert.ToDouble(text) > 0)
                    return true;
                else
                    return false;
            }
            catch
            {
                return false;
            }
        }
        /// <summary>
        /// Checks the three generation inputs first and lists every failing one in a single
        /// message; Generate_Start runs only when all three pass.
        /// </summary>
        private void BtnCSV_Instant_Click(object sender, RoutedEventArgs e)
        {
            bool lt = IsTextConvertable(LineThick_tb.Text);
            bool r = IsTextConvertable(Res_tb.Text);
            bool wr = IsTextConvertable(WireRes_tb.Text);
            if (!lt || !r || !wr)
            {
                MessageBox.Show(("Invalid Parameters:" +
                    ((!lt) ? Environment.NewLine + "Line Thickness " + LineThick_tb.Text + " is invalid." : "") +
                    ((!r) ? Environment.NewLine + "Resolution " + Res_tb.Text + " is invalid." : "")) +
                    ((!wr) ? Environment.NewLine + "Wire Resolution " + WireRes_tb.Text + " is invalid." : ""),"Error",MessageBoxButton.OK);
                return;
            }
            this.Generate_Start();
        }
        /// <summary>
        /// Runs on CSVpoll's worker and passes Ae one row at a time. Each row after the first winds
        /// the difference between its column A value and the previous row's, and column B gives the
        /// absolute position where the segment ends. Before each row it spins while checker is
        /// true, so a segment starts only after Ae has cleared checker for the previous one. After
        /// the rows it waits for FinalCom to reach 2, then builds the final visuals on the UI
        /// thread.
        /// </summary>
        private void InstantGen(object sender, DoWorkEventArgs e)
        {
            bool Aborted = false;
            for (int i = 0; i < this.CSVlinecount; i++)
            {
                if ((i == this.LineStop) && SAL)
                    this.SAL = true;
                if (!Running)
                {
                    Aborted = true;
                    break;
                }
                // Busy-waits for the previous segment; a cancel that Ae has acknowledged
                // (Cancel_Operation 2) ends the run instead.
                while (checker)
                {
                    if (Cancel_Operation >= 2)
                    {
                        this.FinalCom = 2;
                        Aborted = true;
                        break;
                    }
                }
                if (Aborted)
                    break;
                this.NoWinds = false;
                this.Hcount = i;
                // Invoke blocks until the UI has shown the row, so the captured i still holds this
                // row's value.
                this.Dispatcher.Invoke(() =>
                {
                    Pbar.Value += 1;
                    this.Current_tb.Text = Convert.ToString(i + 1);
                    this.ListA_tb.Text = listA[i];
                    this.ListB_tb.Text = listB[i];
                });
                // Only the first row's live drawing zooms to fit; later rows keep the user's view.
                CancelZoom = (i >= 1) ? true : false;
                // Set before Ae starts, so the next iteration waits for this segment.
                checker = true;
                double listAx = Convert.ToDouble(listA[i]);
                double listAy = 0;
                
                double listBx = Convert.ToDouble(listB[i]);
                double listBy = 0;
                // Example: column A values of 10, 25, 25 give 10 turns, then 15, then 0. A zero or
                // negative difference sets NoWinds and uses one turn, so Ae still produces Res
                // points along X.
                if (i == 0)
                {
                    Winds = listAx;
                    Pitch = listBx;
                }
                else
                {
                    listAy = Convert.ToDouble(listA[i - 1]);
                    listBy = Convert.ToDouble(listB[i - 1]);
                    Winds = listAx - listAy;
                    Pitch = listBx - listBy;
                    if (Winds <= 0)
                    {
                        NoWinds = true;
                        Winds = 1;
                    }
                }
                // Ae takes the absolute column B value and works out the travel from XPos itself.
                Pitch = Convert.ToDouble(listB[i]);
                // Lets Ae add the closing entry to LayerStartList while it winds the last row.
                if (i == CSVlinecount - 1)
                {
                    this.lastCount = true;
                }
                // Each row gets its own worker running Ae; once a cancel has been acknowledged, i
                // is pushed past the end instead.
                if (Cancel_Operation != 2)
                {
                    MainBw = new BackgroundWorker();
                    MainBw.DoWork += this.Ae;
                    MainBw.RunWorkerAsync();
                }
                else
                {
                    i = CSVlinecount + 1;
                }
                if (LogBl)
                    this.LogStr += DateTime.Now.TimeOfDay.ToString() + ": Command " + Convert.ToString(i) + Environment.NewLine +
                        "Winds Command: " + listA[i] + Environment.NewLine +
                        "Pitch Command: " + listB[i] + Environment.NewLine;
            }
            // FinalCom 1 tells the last Ae run to close the final Layers record and set FinalCom
            // to 2.
            if (Cancel_Operation == 0 && !Aborted)
            {
                this.FinalCom = 1;
            }
            // With no rows Ae never runs, so FinalCom is set to 2 here and the wait that follows
            // ends at once.
            if (this.CSVlinecount <= 0)
                this.FinalCom = 2;
            // Spins until FinalCom is 2: set by the worker after closing the last segment or on
            // cancel, or above when there are no rows.
            while (FinalCom != 2)
            {

            }
            // Generation is over; the model is built once, on the UI thread.
            Running = false;
            this.Dispatcher.Invoke(() =>
            {
                // Keeps Layer_ListBox_SelectionChanged out while the list is cleared and refilled
                // below.
                this.generating = true;
                // Clearing removes the live-drawn points before the final mesh is added.
                this.plot.Clear();
                // The bobbin pipe spans X from 0 to -Bwidth, matching the wire's X of minus column
                // B. Its diameter stays 0 unless Show_Bobbin is set.
                this.Pv = new PipeVisual3D();
                this.Pv.Point1 = new Point3D(0, 0, 0);
                this.Pv.Point2 = new Point3D(Bwidth * -1, 0, 0);
                this.Pv.Diameter = 0;
                this.Pv.InnerDiameter = 0;
                this.Pv.Material = MaterialHelper.CreateMaterial(Colors.AliceBlue);
                this.plot.Children.Add(Pv);
                // Wiretype true draws the wire as a rectangular section with 40 percent chamfers,
                // extruded along the path.
                if (this.Wiretype == true)
                {
                    if (this.Show_Bobbin)
                    {
                        this.Pv.Diameter = BDiameter;
                        this.Pv.UpdateModel();
                    }
                    this.E3D = new ExtrudedVisual3D();
                    this.E3D.Path = TubePoints;
                    this.E3D.Section = CreateSection(40, 1);
                    this.E3D.IsSectionClosed = true;
                    this.E3D.SectionXAxis = new Vector3D(9999, 555, 11);
                    this.E3D.VariableXNormal = true;
                    this.E3D.Fill = Brushes.Silver;
                    this.E3D.IsPathClosed = false;
                    this.plot.Children.Add(E3D);
                    this.Test_Slide.Minimum = 0;
                    this.Test_Slide.Maximum = this.TubePoints.Count;
                    // Copy of the path that RealTime_UpdateMethod replays.
                    this.TMPTubePoints = this.TubePoints.Clone();
                }
                else
                {
                    this.Test_Slide.Minimum = 0;
                    this.Test_Slide.Maximum = this.TubePoints.Count;
                    this.TMPTubePoints = this.TubePoints.Clone();
                    this.tube1 = new TubeVisual3D();
                    this.tube1.Path = this.TubePoints;
                    this.tube1.Diameter = (Override_Settings.IsChecked.Value) ? Convert.ToDouble(CSV_WireSize_tb.Text) : this.Wiresize;
                    this.tube1.Fill = Brushes.Goldenrod;
                    this.tube1.IsPathClosed = false;
                    this.tube1.ThetaDiv = this.WireRes;
                    this.plot.Children.Add(tube1);
                    if (this.Show_Bobbin)
                    {
                        this.Pv.Diameter = BDiameter;
                        this.Pv.UpdateModel();
                    }
                }
                Active = true;
                // Bounds are taken from everything now in the plot, bobbin included.
                plot.BoundingBox = Visual3DHelper.FindBounds(plot.Children);
                plot.ClipToBounds = true;
                this.Layer_ListBox.Items.Clear();
                // The layer list is filled only for round wire: "Layer 1" to "Layer N", where N is
                // the highest layer number recorded, then "All Layers". Index i therefore maps to
                // layer i + 1.
                if (Wiretype == false)
                {
                    ListBoxItem LBI = new ListBoxItem();
                    int Layer_Count = 0;
                    foreach (var item in LayerPoints)
                    {
                        Layer_Count = (item.Layer > Layer_Count) ? item.Layer : Layer_Count;
                    }
                    for (int i = 0; i < Layer_Count; i++)
                    {
                        LBI = new ListBoxItem();
                        LBI.Content = "Layer " + Convert.ToString(i + 1);
                        this.Layer_ListBox.Items.Add(LBI);
                    }
                    LBI = new ListBoxItem();
                    LBI.Content = "All Layers";
                    this.Layer_ListBox.Items.Add(LBI);
                }
                this.plot.ZoomExtents(10);
                // The slider starts at its maximum over the full path, so the whole coil is
                // visible.
                this.LayerPath = TubePoints.Clone();
                this.Test_Slide.Maximum = this.TubePoints.Count;
                this.Test_Slide.Value = this.Test_Slide.Maximum;
                plot.ResetCamera();
                this.generating = false;
                // Controls come back only after the model and the list are complete.
                EnableControls(true, true, true, true, true, true, true);
                this.Gen_Text.Visibility = Visibility.Hidden;
            });
        }
        /// <summary>
        /// Steps through TMPTubePoints, adding one point per step to a local collection, queueing
        /// PlotNew at background priority and sleeping between steps: DrawSpeed ticks in increment
        /// mode, one second otherwise. It acts only in real-time mode. It changes controls
        /// directly, so it must be called on the UI thread.
        /// </summary>
        private void RealTime_UpdateMethod()
        {
            Point3DCollection TMPPoints = new Point3DCollection();
            if(RealtimeUpdate)
            {
                this.generating = true;
                this.DisableControls(true, true, true, true, true, true, true);
                this.Gen_Text.Visibility = Visibility.Visible;
                if (this.DrawInc)
                {
                    for (int i = 0; i < this.TMPTubePoints.Count; i++)
                    {
                        TMPPoints.Add(this.TMPTubePoints[i * Convert.ToInt32(Res)]);
                        if (i == 0)
                            this.plot.Children.Add(tube1);
                        this.Dispatcher.BeginInvoke(
                            System.Windows.Threading.DispatcherPriority.Background,
                            new Action(this.PlotNew));
                        Thread.Sleep(new TimeSpan(DrawSpeed));
                    }
                }
                else
                {
                    for (int i = 0; i < this.TMPTubePoints.Count; i++)
                    {
                        TMPPoints.Add(this.TMPTubePoints[i]);
                        if (i == 0)
                            this.plot.Children.Add(tube1);
                        this.Dispatcher.BeginInvoke(
                            System.Windows.Threading.DispatcherPriority.Background,
                            new Action(this.PlotNew));
                        Thread.Sleep(new TimeSpan(0, 0, 1));
                    }
                }
                this.generating = false;
                EnableControls(true, true, true, true, true, true, true);
                this.Gen_Text.Visibility = Visibility.Hidden;
            }
        }
        /// <summary>
        /// Copied from the increments box when generation starts; when true, Ae draws in batches of
        /// 32 points.
        /// </summary>
        bool DrawInc = false;
        /// <summary>
        /// Bobbin pipe from the last generation.
        /// </summary>
        PipeVisual3D Pv;
        bool SAL = false;
        int LineStop = 0;
        /// <summary>
        /// Snapshot of the finished path taken when the model is built.
        /// </summary>
        Point3DCollection TMPTubePoints;
        /// <summary>
        /// False for round wire drawn as a tube, true for rectangular wire drawn as an extrusion;
        /// it also selects the radius formula in Ae.
        /// </summary>
        bool Wiretype = false;
        /// <summary>
        /// Unit-circle cosine and sine of the last rotating point, reused by NoWinds segments.
        /// </summary>
        double PrevZ;
        double PrevY;
        /// <summary>
        /// Set for one point after a direction reversal, so that point does not also cause a
        /// layer-change split.
        /// </summary>
        bool DirectionTrig;
        /// <summary>
        /// Layer of the previous point; a difference from the current layer marks a layer boundary.
        /// </summary>
        double PrevLayer;
        /// <summary>
        /// Generates one segment: Winds turns at Res points per turn, with X moving linearly from
        /// XPos to minus the row's column B value while the angle advances by Winds turns on top of
        /// PrevTMPres. Each point's layer comes from counting the recorded Layers ranges that
        /// contain its check value, and the layer sets the radius. Points go to TubePoints through
        /// Dispatcher.Invoke and to the live queue. At the end, the end point is stored for the
        /// next segment and checker is cleared.
        /// </summary>
        private void Ae(object sender, DoWorkEventArgs e)
        {
            while (checker)
            {
                double Circle_Cosine_Val = 1;       //initial circle cosine value to cal Z Pos
                double Radius = 1;
                double CoreWidth = this.BDiameter / 2;
                double Z_Coord = 0;
                double Y_Coord = 0;
                double Pitch = 0;
                double tmp_res = 0;
                // Works out to Pitch + XPos, the segment's X travel, positive toward larger column
                // B. Example: XPos -2 (a previous B of 2) and a column B of 5 give NewPitch 3, so
                // X goes from -2 to -5.
                double NewPitch = (this.Pitch * -1 - this.XPos) * -1;
                double X_resPitch = this.Res;
                // Step count; it may be fractional, for example 1.25 turns at 10 points per turn
                // gives 12.5.
                double maxCount = Winds * X_resPitch;
                bool ToggleTillBreak = false;
                bool breakBt = false;
                // The checks at the end of the loop add one extra step, so the segment always ends
                // exactly at tmp_res 1. A whole count of 48 gives steps 0/48 to 47/48; i is then
                // wound back and breakBt gives a last step at 1, for 49 points. A count of 12.5
                // gives steps 0/12.5 to 12/12.5, then ToggleTillBreak gives (12 + 0.5) / 12.5 = 1,
                // for 14 points.
                for (double i = 0; i < maxCount; i++)
                {
                    // Layer is worked out from scratch for every point.
                    layer = 1;
                    counter += 1;
                    double Lres = 0;
                    // Lres is tmp_res one step ahead, plus the fractional remainder of maxCount,
                    // so Tx = NewPitch × Lres is the travel reached by then.
                    if (ToggleTillBreak)
                    {
                        tmp_res = ((i) + (maxCount - Math.Truncate(maxCount))) / maxCount;
                        Lres = tmp_res;
                    }
                    else
                    {
                        tmp_res = (i) / maxCount;
                        Lres = ((i) + 1 + (maxCount - Math.Truncate(maxCount))) / maxCount;
                    }
                    if (breakBt)
                    {
                        i += 1;
                        tmp_res = 1;
                        Lres = 1;
                    }
                    // X is XPos minus NewPitch times the fraction; at tmp_res 1 it equals minus
                    // column B.
                    Pitch = NewPitch * tmp_res;
                    Pitch *= -1;
                    Pitch = XPos + Pitch;
                    double Tx = (NewPitch) * Lres;
                    double X_Check = 0;
                    // X_Check is the position tested against layer ranges. It lies one Wiresize
                    // behind the point once the travel exceeds a wire width, is the point itself
                    // on the step at maxCount - 1, and for a NoWinds segment is offset by the full
                    // travel, with the sign of that offset following Xright.
                    if (Xright)
                    {
                        X_Check = Tx > Wiresize ? Pitch - Wiresize : Pitch;
                        X_Check = i == maxCount - 1 ? Pitch : X_Check;
                        X_Check = (maxCount == Res) && (NoWinds) ? Pitch - NewPitch : X_Check;
                    }
                    else
                    {
                        X_Check = Tx > Wiresize ? Pitch - Wiresize : Pitch;
                        X_Check = i == maxCount - 1 ? Pitch : X_Check;
                        X_Check = (maxCount == Res) && (NoWinds) ? Pitch + NewPitch : X_Check;
                        
                    }
                    // Each earlier range covering X_Check adds one layer, so a turn lying over two
                    // earlier passes lands on layer 3.
                    if (!IsSingleLayer)
                    {
                        if (LayerPoints.Count > 0)
                        {
                            foreach (var item in LayerPoints)
                            {
                                if (this.IsMinMax(X_Check, item.Xpos_Start, item.Xpos_End, Xright))
                                {
                                    layer += 1;
                                }
                            }
                        }
                    }
                    // A layer change closes the current record at this point with the previous
                    // layer number and starts a new record here.
                    if (this.PrevLayer != this.layer && !DirectionTrig)
                    {

                        LayerStartList.Add(counter);
                        Layer_v.Last = counter;
                        Layer_v.Layer = Convert.ToInt32(this.PrevLayer);
                        Layer_v.Xpos_End = Pitch;
                        LayerPoints.Add(Layer_v);
                        Layer_v = new Layers();
                        Layer_v.Xpos_Start = Pitch;
                        Layer_v.Start = counter;
                    }
                    if (DirectionTrig)
                        DirectionTrig = false;
                    // A reversal of travel closes the record with the current layer and flips
                    // Xright, so each record covers one direction only.
                    if ((NewPitch < 0) && Xright == true)
                    {
                        DirectionTrig = true;
                        Xright = false;
                        LayerStartList.Add(counter);
                        this.Layer_v.Last = counter;
                        this.Layer_v.Layer = Convert.ToInt32(this.layer);
                        this.Layer_v.Xpos_End = Pitch;
                        this.LayerPoints.Add(Layer_v);
                        Layer_v = new Layers();
                        this.Layer_v.Xpos_Start = Pitch;
                        this.Layer_v.Start = counter;
                    }
                    if ((NewPitch > 0) && Xright == false)
                    {
                        DirectionTrig = true;
                        Xright = true;
                        LayerStartList.Add(counter);
                        this.Layer_v.Last = counter;
                        this.Layer_v.Layer = Convert.ToInt32(this.layer);
                        this.Layer_v.Xpos_End = Pitch;
                        this.LayerPoints.Add(Layer_v);
                        Layer_v = new Layers();
                        this.Layer_v.Xpos_Start = Pitch;
                        this.Layer_v.Start = counter;
                    }
                    PrevLayer = this.layer;
                    // Developer view of this step's values, written synchronously on the UI
                    // thread.
                    if (Debug_ShowVals)
                        this.Dispatcher.Invoke(() =>
                        {
                            IC_tb.Text = Convert.ToString(i);
                            Max_tb.Text = Convert.ToString(maxCount);
                            Tmpres_tb.Text = Convert.ToString(tmp_res);
                            Lres_tb.Text = Convert.ToString(Lres);
                            X_tb.Text = Convert.ToString(Pitch);
                            Tx_tb.Text = Convert.ToString(Tx);
                            Xc_tb.Text = Convert.ToString(X_Check);
                            Layer_tb.Text = Convert.ToString(layer);
                        });
                    // The closing index is the current counter plus the rounded-up step count of
                    // this segment.
                    if (this.lastCount)
                    {
                        LayerStartList.Add(counter + Convert.ToInt32(Math.Ceiling(maxCount)));
                        this.lastCount = false;
                    }
                    // With logging on, T shows the step count including the fractional remainder
                    // once ToggleTillBreak is set.
                    if (LogBl)
                    {
                        string T = (ToggleTillBreak) ? Convert.ToString(i + (maxCount - Math.Truncate(maxCount))) : Convert.ToString(i);
                        LogStr += "Count:" + T + " of " + Convert.ToString(maxCount) +
                            " XPos: " + Convert.ToString(Pitch) +
                            " Tmp_Res: " + Convert.ToString(tmp_res) + Environment.NewLine;
                    }
                    //Layer Incrementation
                    double Layer_Height = this.WireHeight * (this.layer - 1);
                    // Radius per layer. Round wire: CoreWidth + Wiresize × (layer - 0.5), so
                    // BDiameter 20, Wiresize 1 and layer 2 give 11.5. Rectangular wire: CoreWidth
                    // + WireHeight × (layer - 0.5).
                    if (!NoWinds)
                    {
                        Radius = (this.Wiretype) ? CoreWidth + this.WireHeight / 2 + Layer_Height : CoreWidth - this.Wiresize / 2 + this.layer * this.Wiresize;
                        // The angle in turns is PrevTMPres + tmp_res × Winds, turned into radians;
                        // Z is the cosine and Y the sine, both scaled by the radius.
                        Circle_Cosine_Val = Math.Cos((PrevTMPres + tmp_res * Winds) * Math.PI * 2);
                        PrevZ = Circle_Cosine_Val;
                        Z_Coord = Circle_Cosine_Val;

                        Z_Coord *= Radius;
                        Z_Coord += 0;

                        Y_Coord = Math.Sin((PrevTMPres + tmp_res * Winds) * Math.PI * 2);
                        PrevY = Y_Coord;
                        Y_Coord *= Radius;
                        Y_Coord += 0;
                        Y_Coord *= -1; //inverse direction

                    }
                    else
                    {
                        // No rotation: the last unit-circle values are reused, so the wire runs
                        // straight along X at the current layer's radius.
                        Radius = (this.Wiretype) ? CoreWidth + this.WireHeight / 2 + Layer_Height : CoreWidth - this.Wiresize / 2 + this.layer * this.Wiresize;
                        Z_Coord = PrevZ;
                        Z_Coord *= Radius;
                        Z_Coord += 0;

                        Y_Coord = PrevY;
                        Y_Coord *= Radius;
                        Y_Coord += 0;
                        Y_Coord *= -1; //inverse direction
                    }
                    Point3DPlus ThreeDplus = new Point3DPlus(new Point3D(Pitch, Y_Coord, Z_Coord), this.Wirecolor, LineThickness);
                    // Invoke keeps TubePoints on the UI thread and in step with counter, which the
                    // Layers records index.
                    this.Dispatcher.Invoke(() =>
                    {
                        TubePoints.Add(new Point3D(Pitch, Y_Coord, Z_Coord));
                    });
                    // Queued for live drawing; PlotData takes it from here.
                    this.points.Add(ThreeDplus);
                    if (RealtimeUpdate)
                    {
                        if (DrawInc)
                        {
                            // In increment mode a batch is queued every 32 steps and on the step
                            // at maxCount - 1, and the worker spins until PlotData sets PointsCom,
                            // so it is never more than one batch ahead of the screen.
                            if (i % 32 == 0 | i == maxCount - 1)
                            {
                                this.PointsCom = false;
                                bool TMPBooler = false;
                                lock (points)
                                {
                                    TMPBooler = points.Count >= 1;
                                }
                                if (TMPBooler)
                                {
                                    this.Dispatcher.BeginInvoke(
                                        System.Windows.Threading.DispatcherPriority.Background,
                                        new Action(this.PlotData));
                                }
                                while (!PointsCom)
                                {

                                }
                            }
                        }
                        else
                        {
                            // Otherwise each point is queued as it is made, and the worker sleeps
                            // DrawSpeed ticks.
                            bool TMPBooler = false;
                            lock(points)
                            {
                                TMPBooler = points.Count >= 1;
                            }
                            if (TMPBooler)
                            {
                                this.Dispatcher.BeginInvoke(
                                System.Windows.Threading.DispatcherPriority.Background,
                                new Action(this.PlotData));
                            }
                            Thread.Sleep(new TimeSpan(DrawSpeed));
                        }
                    }
                    // While paused, the worker checks every 100 ms; a Step Forward click releases
                    // exactly one point.
                    while (this.Pause)
                    {
                        Thread.Sleep(100);
                        if (StepF)
                        {
                            StepF = false;
                            break;
                        }
                    }
                    if (Break)
                    {
                        Break = false;
                    }
                    // A cancel request stops the run at this point. Cancel_Operation 2 and
                    // FinalCom 2 let InstantGen finish, and because checker stays set,
                    // InstantGen's waiting loop is the one that sees the 2.
                    if(this.Cancel_Operation >= 1)
                    {
                        Cancel_Operation = 2;
                        this.FinalCom = 2;
                        return;
                    }
                    if (!checker)
                        break;
                    if (maxCount - Math.Truncate(maxCount) > 0)
                    {
                        if (i == Math.Truncate(maxCount) && !ToggleTillBreak)
                        {
                            i -= 1;
                            ToggleTillBreak = true;
                        }
                    }
                    else
                    {
                        if(i + 1 == maxCount)
                        {
                            i -= 1;
                            breakBt = true;
                        }
                    }

                }
                // tmp_res is 1 after the last step, so PrevTMPres grows by exactly Winds turns;
                // for a NoWinds segment the one added turn leaves the angle unchanged.
                PrevTMPres += ((tmp_res) * Winds);
                this.ZPos = Z_Coord;
                this.YPos = Y_Coord;
                // The end point becomes the start of the next segment.
                this.XPos = Pitch;
                // Releases InstantGen to start the next row and ends this worker's outer loop.
                checker = false;
                // After the last row, the open record is closed at the final point index with the
                // current layer, and FinalCom 2 lets InstantGen build the model.
                if (FinalCom == 1)
                {
                    LayerStartList.Add(counter);
                    this.Layer_v.Last = counter;
                    this.Layer_v.Layer = Convert.ToInt32(this.layer);
                    this.Layer_v.Xpos_End = Pitch;
                    this.LayerPoints.Add(Layer_v);
                    FinalCom = 2;
                }
            }
        }

        /// <summary>
        /// 10,000,000 ticks make one second, so the slider value is points per second: 50 gives
        /// 200,000 ticks, or 20 ms. Convert.ToInt64 rounds, and a value that rounds to 0 throws
        /// DivideByZeroException.
        /// </summary>
        private void Draw_Speed_ValueChanged(object sender, RoutedPropertyChangedEventArgs<double> e)
        {
            this.DrawSpeed = 10000000 / Convert.ToInt64(this.Draw_Speed.Value);
        }
        /// <summary>
        /// Every closed Layers record of the current run, in order; Ae reads it for overlap tests
        /// and the layer list reads it to pick segments.
        /// </summary>
        List<Layers> LayerPoints = new List<Layers>();
        /// <summary>
        /// Extruded wire visual currently shown, which the slider updates for rectangular wire.
        /// </summary>
        ExtrudedVisual3D E3D = new ExtrudedVisual3D();
        bool Break = false;
        /// <summary>
        /// Ae polls this between points.
        /// </summary>
        bool Pause = false;
        /// <summary>
        /// Set by Step Forward; Ae clears it when it lets one paused point through.
        /// </summary>
        bool StepF = false;
        private void Break_bt_Click(object sender, RoutedEventArgs e)
        {
            this.Break = true;
        }

        /// <summary>
        /// Toggles pause. The label shows what the next click will do, and Step Forward is enabled
        /// only while paused.
        /// </summary>
        private void Pause_bt_Click(object sender, RoutedEventArgs e)
        {
            this.Pause = !Pause;
            this.Pause_bt.IsEnabled = false;
            Thread.Sleep(100);
            this.Pause_bt.IsEnabled = true;
            this.Pause_bt.Content = (Pause) ? "Resume" : "Pause";
            this.Step_Forward_bt.IsEnabled = Pause;
        }

        private void Step_Forward_bt_Click(object sender, RoutedEventArgs e)
        {
            StepF = true;
        }

        bool Debug_ShowVals = false;
        /// <summary>
        /// Turns on the per-point value display that Ae fills.
        /// </summary>
        private void Real_timeUpdates_check_Checked(object sender, RoutedEventArgs e)
        {
            Debug_ShowVals= Real_timeUpdates_check.IsChecked.Value;
        }

        /// <summary>
        /// The two radio buttons are kept exclusive by hand; the increments box applies only to
        /// real-time drawing, so it is disabled here.
        /// </summary>
        private void Instant_RB_Click(object sender, RoutedEventArgs e)
        {
            Instant_RB.IsChecked = true; Realtime_RB.IsChecked = false;
            RealtimeUpdate = false;
            Increments_ch.IsEnabled = false;
        }

        /// <summary>
        /// Enables live drawing in Ae and the choice of drawing in increments.
        /// </summary>
        private void Realtime_RB_Click(object sender, RoutedEventArgs e)
        {
            Instant_RB.IsChecked = false; Realtime_RB.IsChecked = true;
            RealtimeUpdate = true;
            Increments_ch.IsEnabled = true;
        }

        /// <summary>
        /// Opening the tools panel requires the DeveloperTools dialog to be accepted; closing it
        /// does not.
        /// </summary>
        private void Developer_But_Click(object sender, RoutedEventArgs e)
        {
            if(Debug_Tools.IsEnabled == false)
            {
                DeveloperTools DevTools = new DeveloperTools();
                if(DevTools.ShowDialog() == true)
                {
                    Developer_But.Content = "Close Tools";
                    this.Debug_Tools.IsEnabled = true;
                    this.Debug_Tools.Visibility = Visibility.Visible;
                }
            }
            else
            {
                Developer_But.Content = "Developer Tools";
                this.Debug_Tools.IsEnabled = false;
                this.Debug_Tools.Visibility = Visibility.Collapsed;
            }
        }
        private void Show_Bobbin_ch_Click(object sender, RoutedEventArgs e)
        {
        }

        private void Close_But_Click(object sender, RoutedEventArgs e)
        {
            this.Close();
        }
        /// <summary>
        /// Reopens the settings dialog and regenerates from the rows already loaded. Unlike
        /// Grid_Loaded, it leaves the resolution and thickness boxes as they are and reads no file.
        /// </summary>
        private void Change_settings_but_Click(object sender, RoutedEventArgs e)
        {
            StartUp StartupForm = new StartUp();
            if (StartupForm.ShowDialog() == true)
            {
                this.Wiresize = StartupForm.Get_Wiresize();
                this.WireHeight = StartupForm.Get_Wireheight();
                this.BDiameter = StartupForm.Get_Diameter();
                this.Show_Bobbin = StartupForm.Get_Core_Type();
                this.Wiretype = StartupForm.Get_Wire_Type();
                this.IsSingleLayer = StartupForm.Get_IsSingleLayer();
                Generate_Start();
                return;
            }
            // Cancelling keeps the settings and the model shown.
            return;
        }
        /// <summary>
        /// True when tube1 or E3D shows all of LayerPath, so the slider may trim it; false during
        /// generation and while a single layer is shown.
        /// </summary>
        bool Active;
        /// <summary>
        /// Shows the path up to the slider value: points with a higher index are removed from a
        /// copy of LayerPath, so the visual keeps indices 0 through the value. Example: with 100
        /// points and value 40, indices 0 to 40 remain.
        /// </summary>
        private void Test_Slide_ValueChanged(object sender, RoutedPropertyChangedEventArgs<double> e)
        {
            if (Active)
            {
                Point3DCollection tmp = LayerPath.Clone();
                for (int i = LayerPath.Count -1; i > this.Test_Slide.Value; i--)
                {
                    tmp.RemoveAt(i);
                }
                if (!Wiretype)
                {
                    this.tube1.Path = tmp;
                    this.tube1.UpdateModel();
                }
                else
                {
                    this.E3D.Path = tmp;
                    this.E3D.UpdateModel();
                }
            }
        }
        bool analayse = false;
        /// <summary>
        /// Shows or hides the analysis slider and swaps the button label to match.
        /// </summary>
        private void Analyse_Coil_but_Click(object sender, RoutedEventArgs e)
        {
            if(!analayse)
            {
                this.Analyse_Coil_but.Content = "Close";
                this.Test_Slide.Visibility = Visibility.Visible;
                analayse = true;
            }
            else
            {
                this.Analyse_Coil_but.Content = "Analyse Coil";
                this.Test_Slide.Visibility = Visibility.Collapsed;
                analayse = false;
            }
        }
    }
}
