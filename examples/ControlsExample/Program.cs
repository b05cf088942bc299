using System;
using System.Windows.Forms;

namespace ControlsExample
{
    // Hosts the wrappers the program does not use on a form, sets a value through each and
    // reads it back.
    internal static class Program
    {
        [STAThread]
        private static void Main()
        {
            var knob = new AxBelbeLia.AxDKnob();
            var slide = new AxBelbeLia.AxDSlide();
            var segment = new AxBelbeLia.AxD7Segment();
            var meter = new AxBelbeLia.AxDLEDMeter();
            var graph = new AxDBGRAPHLib.AxDGraph();
            var inten = new AxDBGRAPHLib.AxDIntenGraph();
            using (var form = new Form())
            {
                form.Controls.AddRange(new Control[] { knob, slide, segment, meter, graph, inten });

                knob.Value = 42.0;
                slide.Value = 7.5;
                segment.Value = 1234;
                meter.Value = 80.0;
                graph.YAxis.Maximum = 500;
                inten.ZAxis.Maximum = 255;

                Console.WriteLine("AxDKnob.Value = " + knob.Value);
                Console.WriteLine("AxDSlide.Value = " + slide.Value);
                Console.WriteLine("AxD7Segment.Value = " + segment.Value);
                Console.WriteLine("AxDLEDMeter.Value = " + meter.Value);
                Console.WriteLine("AxDGraph.YAxis.Maximum = " + graph.YAxis.Maximum);
                Console.WriteLine("AxDIntenGraph.ZAxis.Maximum = " + inten.ZAxis.Maximum);
            }
        }
    }
}
