/*
 * Shows which of ten positions a hardware rotary switch is set to. The constructor places the
 * digits 0 to 9 in a ring around the centre of a panel. A 500 ms timer reads the switch through
 * PACNET.Sys.GetRotaryID and keeps the previous reading. The panel is repainted only when the
 * reading changes. Painting draws a black square, a white circle and a gray arrow turned toward
 * the current position's digit.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;

namespace GetRotaryID
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Panel panel1;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;
		private System.Windows.Forms.Timer timer1;

		private int CurrentRotaryID = 0;
		private int previousRotaryID = 0;
		/// <summary>
		/// Side of the square panel; ORIGIN_X and ORIGIN_Y are half of it, so drawing is centred on
		/// the panel.
		/// </summary>
		private const int ROTARY_SWITH_UNIT = 400;
		private const int ARROW_UNIT = 120;
		private const int CIRCLE_UNIT = 150;
		private const int NUMBER_UNIT = 175;
		private const int ORIGIN_X = 200;
		private const int ORIGIN_Y = 200;
		private const int ARROW_POINT_NUM = 7;

		// Arrow points
		private double[] arrowPointsX = {1.0, 0.0, 0.0, -1.0, -1.0, 0.0, 0.0};
		/// <summary>
		/// Unit-sized arrow outline whose tip (1, 0) points right, toward digit 0; each index pairs
		/// one X with one Y.
		/// </summary>
		private double[] arrowPointsY = {0.0, -1.0, -0.5, -0.5, 0.5, 0.5, 1.0};

		// Numbers
		private Label[] lbNumbers = new Label[10];


		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			double centerX;
			double centerY;
			double graduation;
			int nActualPointX;
			int nActualPointY;

			for(int i = 0; i < 10; i++)
			{
				lbNumbers[i] = new Label();
				// Each step is 36 degrees, starting at the right and going clockwise on screen
				// because Y grows downward. For example, i = 1 gives cos 36° × 175 + 200 ≈ 342 and
				// sin 36° × 175 + 200 ≈ 303, which are used as the label's top-left corner.
				graduation = 2 * Math.PI / 10 * i;
				centerX = Math.Cos(graduation) * NUMBER_UNIT + ORIGIN_X;
				centerY = Math.Sin(graduation) * NUMBER_UNIT + ORIGIN_Y;
				nActualPointX = Convert.ToInt32(centerX);
				nActualPointY = Convert.ToInt32(centerY);

				lbNumbers[i].Location = new Point(nActualPointX, nActualPointY);
				lbNumbers[i].Text = i.ToString();
				lbNumbers[i].Font = new Font(FontFamily.GenericSerif, 16, FontStyle.Bold); 
				lbNumbers[i].ForeColor = Color.White;
				lbNumbers[i].BackColor = Color.Black;
				lbNumbers[i].Size = new Size(20, 20);

				panel1.Controls.Add(lbNumbers[i]);
			}
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.panel1 = new System.Windows.Forms.Panel();
			this.timer1 = new System.Windows.Forms.Timer();
			this.SuspendLayout();
			// 
			// panel1
			// 
			this.panel1.Location = new System.Drawing.Point(3, 3);
			this.panel1.Name = "panel1";
			this.panel1.Size = new System.Drawing.Size(ROTARY_SWITH_UNIT, ROTARY_SWITH_UNIT);
			this.panel1.Paint += new System.Windows.Forms.PaintEventHandler(this.panel1_Paint);
			// 
			// timer1
			// 
			this.timer1.Enabled = true;
			this.timer1.Interval = 500;
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// Form1
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(407, 408);
			this.Controls.Add(this.panel1);
			this.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular);
			this.Name = "Form1";
			this.Text = "Get ID of Rotary Switch";
			this.ResumeLayout(false);

		}
		#endregion

		private double[] rotate(double[] x, double[] y, int length, int graduation)
		{
			// Uses the same 36 degree step as the digit labels, so the arrow lines up with its
			// digit.
			double rad = 2 * Math.PI / 10 * graduation;
			double[] newPoints = new double[length * 2];
			for(int i = 0; i < length; i++)
			{
				// Standard 2D rotation, stored as interleaved x,y pairs; with a downward Y axis,
				// positive angles turn clockwise.
				newPoints[2 * i] = x[i] * Math.Cos(rad) - y[i] * Math.Sin(rad);
				newPoints[2 * i + 1] = y[i] * Math.Cos(rad) + x[i] * Math.Sin(rad);
			}
			return newPoints;
		}

		private Point[] CalculateArrowPoints(int graduation)
		{
			double[] arrowPoints = new double[2 * ARROW_POINT_NUM];
			Point[] points = new Point[ARROW_POINT_NUM];

			arrowPoints = rotate(arrowPointsX, arrowPointsY, ARROW_POINT_NUM, graduation);
			for(int i = 0; i < ARROW_POINT_NUM; i++)
			{
				// Scales to ARROW_UNIT and moves to the centre; at graduation 0 the tip (1, 0)
				// lands at (320, 200).
				int actualPointX = Convert.ToInt32(arrowPoints[2 * i] * ARROW_UNIT + ORIGIN_X);
				int actualPointY = Convert.ToInt32(arrowPoints[2 * i + 1] * ARROW_UNIT + ORIGIN_Y);
				points[i] = new Point(actualPointX, actualPointY);
			}

			return points;
		}

		private void panel1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			Brush blackBrush = new SolidBrush(Color.Black);
			Brush whiteBrush = new SolidBrush(Color.White);
			Brush grayBrush = new SolidBrush(Color.Gray);

			Point[] arrowPoints = new Point[ARROW_POINT_NUM];

			// Order matters: background, then dial, then arrow drawn on top.
			e.Graphics.FillRectangle(blackBrush, 0, 0, ROTARY_SWITH_UNIT, ROTARY_SWITH_UNIT);
			e.Graphics.FillEllipse(whiteBrush, ORIGIN_X - CIRCLE_UNIT, ORIGIN_Y - CIRCLE_UNIT, CIRCLE_UNIT * 2, CIRCLE_UNIT * 2);

			arrowPoints = CalculateArrowPoints(CurrentRotaryID);
			e.Graphics.FillPolygon(grayBrush, arrowPoints);
			blackBrush.Dispose();
			whiteBrush.Dispose();
			grayBrush.Dispose();
		}

		private void timer1_Tick(object sender, System.EventArgs e)
		{
			// Saved before the new read so the check below can see a change.
			previousRotaryID = CurrentRotaryID;
			CurrentRotaryID = PACNET.Sys.GetRotaryID();
			if(CurrentRotaryID != previousRotaryID) // Redraw panel when rotary switch has been rotated
			{
				panel1.Refresh();
			}
		}
	}
}
