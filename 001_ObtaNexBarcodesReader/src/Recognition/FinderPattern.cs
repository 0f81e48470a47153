/*
 * Holds one finder pattern found in the image, built either from a start and end bar edge or from
 * a candidate, with its center point and a mark flag. The two orientation methods check whether
 * two other patterns form a right isosceles corner around this one and return the turn direction.
 * IsBorderPair rejects a pair of patterns when other patterns lie on both sides of the line
 * joining them. Width and height read the candidate, and the bar-based methods read the edges, so
 * each works only for patterns made by the matching constructor.
 */
using System;
using System.Collections;

namespace ObtaNex.Barcodes.Reader.Recognition
{
    internal class FinderPattern
	{
		private const bool Debug = false;
		
		private InputImage image;
		private SymbolEdge startBar;
		private SymbolEdge endBar;
		private Point center;
		private FinderCandidate candidate;
		private bool marked;
		
		public FinderPattern(SymbolEdge startEdge, SymbolEdge endEdge, InputImage inputImage)
		{
            BoundingBox startBounds = startEdge.GetBounds();
			BoundingBox endBounds = endEdge.GetBounds();
			BoundingBox bounds = startBounds.Union(endBounds);
			
			// The center is the midpoint of the union of both edges' bounds. For example, X=10 and
			// Width=20 give a center x of 20.
			center = new Point(bounds.X + bounds.Width / 2.0, bounds.Y + bounds.Height / 2.0);
			marked = false;
			
			startBar = startEdge;
			endBar = endEdge;
			image = inputImage;
		}

        /// <summary>
        /// The start and end bars stay null here, and the candidate stays null in the other
        /// constructor.
        /// </summary>
        public FinderPattern(FinderCandidate finderCandidate, InputImage inputImage)
		{
			center = finderCandidate.GetCenter();
			candidate = finderCandidate;
			image = inputImage;
		}
		
		internal void Mark()
		{
			marked = true;
		}
		
		internal bool IsMarked()
		{
			return marked;
		}
		
		internal Point GetCenter()
		{
			return center;
		}
		
		internal int GetWidth()
		{
			return candidate.GetWidth();
		}
		
		internal int GetHeight()
		{
			return candidate.GetHeight();
		}
		
		internal SymbolEdge GetStartBar()
		{
			return startBar;
		}
		
		internal SymbolEdge GetEndBar()
		{
			return endBar;
		}
		
		internal FinderCandidate GetCandidate()
		{
			return candidate;
		}
		
		internal int CompareBarOrientation(FinderPattern first, FinderPattern second)
		{
			// Integer division: bar lengths of 21 and 20 give a tolerance of 10, so the two
			// distances must differ by less than 20.
			int tolerance = (startBar.GetLength() + endBar.GetLength()) / 4;
			double firstDistance = center.DistanceTo(first.center);
			double secondDistance = center.DistanceTo(second.center);
			if (System.Math.Abs(firstDistance - secondDistance) < 2.0 * tolerance)
			{
				double diagonal = second.center.DistanceTo(first.center);
				// 1.4 approximates the square root of 2, the diagonal of a right isosceles
				// triangle. With sides of 100, the diagonal must fall within twice the tolerance
				// of 140.
				if (System.Math.Abs(diagonal - 1.4 * firstDistance) < 2.0 * tolerance)
				{
					double firstDx = first.center.X - center.X;
					double firstDy = first.center.Y - center.Y;
					double secondDx = second.center.X - center.X;
					double secondDy = second.center.Y - center.Y;
					// The result is the sign of the cross product of the two offsets, approximated
					// by the term that dominates on the first offset's main axis. With a first
					// offset of (100, 0) and a second of (0, 100), the product is 10000, which
					// gives 1.
					bool horizontal = System.Math.Abs(firstDx) > System.Math.Abs(firstDy);
					
					if (horizontal == true)
					{
						if (firstDx * secondDy <= 0.0)
						{
							return - 1;
						}
						return 1;
					}
					if (!(firstDy * secondDx <= 0.0))
					{
						return - 1;
					}
					return 1;
				}
				return 0;
			}
			return 0;
		}
		
		internal int CompareCandidateOrientation(FinderPattern first, FinderPattern second)
		{
			// This is the same test as for the bars, with the tolerance taken from the candidate's
			// size instead of the bar lengths.
			int tolerance = (candidate.GetWidth() + candidate.GetHeight()) / 4;
			double firstDistance = center.DistanceTo(first.center);
			double secondDistance = center.DistanceTo(second.center);
			if (System.Math.Abs(firstDistance - secondDistance) < 2.0 * tolerance)
			{
				double diagonal = second.center.DistanceTo(first.center);
				if (System.Math.Abs(diagonal - 1.4 * firstDistance) < 2.0 * tolerance)
				{
					double firstDx = first.center.X - center.X;
					double firstDy = first.center.Y - center.Y;
					double secondDx = second.center.X - center.X;
					double secondDy = second.center.Y - center.Y;
					bool horizontal = System.Math.Abs(firstDx) > System.Math.Abs(firstDy);
					
					if (horizontal == true)
					{
						if (firstDx * secondDy <= 0.0)
						{
							return - 1;
						}
						return 1;
					}
					if (!(firstDy * secondDx <= 0.0))
					{
						return - 1;
					}
					return 1;
				}
				return 0;
			}
			return 0;
		}
		
		internal bool IsBorderPair(FinderPattern other, ArrayList patterns)
		{
			// With at most three patterns, the pair is accepted without any test.
			if (patterns.Count <= 3)
			{
				return true;
			}
			
			double x1 = center.X;
			double y1 = center.Y;
			double x2 = other.center.X;
			double y2 = other.center.Y;
			// Swapping and negating these two-thirds offsets gives a perpendicular of two-thirds
			// the pair's length. That perpendicular spans a rectangle on each side of the segment.
			double dx = (x1 - x2) * 2.0 / 3.0;
			double dy = (y1 - y2) * 2.0 / 3.0;
			int[] xs = new int[4];
			int[] ys = new int[4];
			
			xs[0] = (int) x1;
			ys[0] = (int) y1;
			xs[1] = (int) x2;
			ys[1] = (int) y2;
			xs[2] = (int) (x2 - dy);
			ys[2] = (int) (y2 + dx);
			xs[3] = (int) (x1 - dy);
            ys[3] = (int)(y1 + dx);
            Boundary firstSide = new Boundary(xs, ys, 4);

            xs = new int[4];
            ys = new int[4];
            xs[0] = (int)x1;
            ys[0] = (int)y1;
            xs[1] = (int)x2;
            ys[1] = (int)y2;
            xs[2] = (int)(x2 + dy);
            ys[2] = (int)(y2 - dx);
            xs[3] = (int)(x1 + dy);
            ys[3] = (int)(y1 - dx);
            Boundary secondSide = new Boundary(xs, ys, 4);
			bool foundFirstSide = false;
			bool foundSecondSide = false;
			
			for (int index = 0; index < patterns.Count; index++)
			{
				FinderPattern pattern = (FinderPattern) patterns[index];
				// The two patterns of the pair itself are skipped so that they cannot count as
				// lying on a side.
				if (!pattern.Equals(this) && !pattern.Equals(other))
				{
					if (foundFirstSide || firstSide.Contains(pattern.center))
					{
						foundFirstSide = true;
					}
					
					if (foundSecondSide || secondSide.Contains(pattern.center))
					{
						foundSecondSide = true;
					}
					
					if (foundFirstSide)
					{
						if (foundSecondSide)
						{
							// A pattern on each side means the segment runs through the group
							// rather than along its edge.
							return false;
						}
					}
				}
			}
			return true;
		}
		
		internal string Describe()
		{
			if (startBar != null)
			{
				// This branch also reads the end bar, so it expects both edges to be set.
				return "QrFinderPattern (" + center.X + "," + center.Y + ")   bwBound = " + startBar.GetThreshold() + " width = " + startBar.GetLength() + " height = " + endBar.GetLength();
			}
			return "QrFinderPattern (" + center.X + "," + center.Y + ")";
		}
    }
}
