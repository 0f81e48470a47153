/*
 * Reads a QR symbol from the image once its three finder patterns are located, and builds a
 * decoded text candidate from it. All the work happens in the constructor. It estimates candidate
 * versions from the finder spacing or the version-information blocks, then reads the format bits
 * to get the error-correction level and the mask. It samples the module grid through a GridSampler
 * in GridIterator order, de-interleaves the codewords into Reed-Solomon blocks, corrects them and
 * parses the bit stream into text. The first candidate that corrects and parses becomes the result
 * returned by GetResult; a version 1 symbol that fails is re-read with the sampling grid nudged by
 * small offsets.
 */
using System;
using System.Collections;
using ObtaNex.Barcodes.Reader.Recognition.Decoding;
using ObtaNex.Barcodes.Reader.Recognition.ErrorCorrection;
using ObtaNex.Barcodes.Reader.Recognition.Imaging;
namespace ObtaNex.Barcodes.Reader.Recognition
{
	/// <summary>
	/// Constructing an instance is the decode attempt; callers read the outcome through GetResult,
	/// which stays null when nothing decoded.
	/// </summary>
	internal class QrCodeDecoder
	{
		/// <summary>
		/// Block layout indexed as [version][level][group], where each group is {block count, total
		/// codewords per block, data codewords per block}; a level has one group, or two when some
		/// blocks carry one extra data codeword. Version index 0 holds only {-1} placeholders.
		/// </summary>
		private static int[][][][] codewordBlocks;

		/// <summary>
		/// Stays null unless a candidate both passes error correction and parses; the constructor
		/// returns as soon as it is set.
		/// </summary>
		private BarcodeCandidate result;

		/// <summary>
		/// Entry k is the 18-bit version word for version k + 7, so the 34 entries cover versions 7
		/// to 40; ReadVersion matches sampled bits against these exactly or by nearest Hamming
		/// distance.
		/// </summary>
		private int[] versionInfoCodes = new int[]{31892, 34236, 39577, 42195, 48118, 51042, 55367, 58893, 63784, 68472, 70749, 76311, 79154, 84390, 87683, 92361, 96236, 102084, 102881, 110507, 110734, 117786, 119615, 126325, 127568, 133589, 136944, 141498, 145311, 150283, 152622, 158308, 161089, 167017};

		/// <summary>
		/// Thirty-two 15-bit format words compared after the XOR in DecodeFormatInfo; bits 13-14 of
		/// a match give the level and bits 10-12 the mask.
		/// </summary>
		private int[] formatInfoCodes = new int[]{0, 1335, 2670, 3929, 4587, 5340, 7045, 7858, 9174, 9953, 10680, 11407, 12861, 14090, 14419, 15716, 17051, 18348, 18677, 19906, 21360, 22087, 22814, 23593, 24909, 25722, 27427, 28180, 28838, 30097, 31432, 32767};

		/// <summary>
		/// Total codewords in the symbol, indexed by version; index 0 is a -1 placeholder so that
		/// version numbers index directly. ReadCodewords sizes its arrays from this.
		/// </summary>
		private int[] totalCodewords = new int[]{-1, 26, 44, 70, 100, 134, 172, 196, 242, 292, 346, 404, 466, 532, 581, 655, 733, 815, 901, 991, 1085, 1156, 1258, 1364, 1474, 1588, 1706, 1828, 1921, 2051, 2185, 2323, 2465, 2611, 2761, 2876, 3034, 3196, 3362, 3532, 3706};

		/// <summary>
		/// Forty-five characters indexed by alphanumeric value; DecodeData splits an 11-bit pair
		/// value as value / 45 and value % 45.
		/// </summary>
		private char[] alphanumericChars = new char[]{'0', '1', '2', '3', '4', '5', '6', '7', '8', '9', 'A', 'B', 'C', 'D', 'E', 'F', 'G', 'H', 'I', 'J', 'K', 'L', 'M', 'N', 'O', 'P', 'Q', 'R', 'S', 'T', 'U', 'V', 'W', 'X', 'Y', 'Z', ' ', '$', '%', '*', '+', '-', '.', '/', ':'};

		private BitmapDecoder reader;

		/// <summary>
		/// A sample whose luminance is below this value counts as dark.
		/// </summary>
		private int threshold;

		/// <summary>
		/// finder1 is the origin used for every geometric estimate; finder2 and finder3 are
		/// measured from it in ReadVersion and ReadFormatInfo.
		/// </summary>
		private FinderPattern finder1;

		private FinderPattern finder2;

		private FinderPattern finder3;

		private InputImage image;

		/// <summary>
		/// Created lazily on the first correction attempt and reused for every later block and
		/// candidate.
		/// </summary>
		private ReedSolomonDecoder rsDecoder;

		public QrCodeDecoder(BitmapDecoder barreader, int colorVal, FinderPattern finder1, FinderPattern finder2, FinderPattern finder3, InputImage inputImage)
		{
			this.reader = barreader;
			this.threshold = colorVal;
			this.finder1 = finder1;
			this.finder2 = finder2;
			this.finder3 = finder3;
			this.image = inputImage;
			// Null means neither side gave a version, and the constructor leaves result null.
			// Otherwise it returns one or two versions, the more trusted first.
			int[] versions = this.EstimateVersions();
			if (versions == null)
			{
				return;
			}
			foreach (int version in versions)
			{
				// Format information depends on the version only through the module spacing; null
				// here skips this version.
				FormatInformation[] formats = this.ReadFormatInfo(version);
				if (formats != null)
				{
					GridSampler sampler = new GridSampler(version, barreader, colorVal, finder1, finder2, finder3, inputImage);
					GridIterator iterator = new GridIterator(version);
					// When the two format copies disagree, both masks are applied in one sampling
					// pass so that codewords[0] and codewords[1] line up with formats[0] and
					// formats[1].
					int firstMask = formats[0].MaskPattern;
					int secondMask = (formats.Length > 1) ? formats[1].MaskPattern : -1;
					int[][] codewords = this.ReadCodewords(version, sampler, iterator, firstMask, secondMask, null);
					// Each unmasked reading is tried with the level from its own format copy; the
					// first that corrects and parses wins.
					for (int i = 0; i < codewords.Length; i++)
					{
						if (this.rsDecoder == null)
						{
							this.rsDecoder = new ReedSolomonDecoder(BarcodeCandidate.Code17);
						}
						int level = formats[i].ErrorCorrectionLevel;
						int[][] blockInfo = QrCodeDecoder.codewordBlocks[version][level];
						int shortBlocks = blockInfo[0][0];
						// A level with a single group has no long blocks.
						int longBlocks = (blockInfo.Length == 2) ? blockInfo[1][0] : 0;
						int blockCount = shortBlocks + longBlocks;
						// Worked example, version 5 at level index 2 with {2,33,15},{2,34,16}:
						// shortBlocks 2, longBlocks 2, blockCount 4, and short blocks get 33
						// slots, long blocks 34.
						int[][] blocks = new int[blockCount][];
						for (int j = 0; j < shortBlocks; j++)
						{
							blocks[j] = new int[blockInfo[0][1]];
						}
						for (int k = 0; k < longBlocks; k++)
						{
							blocks[shortBlocks + k] = new int[blockInfo[1][1]];
						}
						// Data codewords are interleaved round-robin across blocks: codeword m of
						// block l sits at m * blockCount + l. In the example, positions 0 to 59
						// fill the first 15 data codewords of all four blocks.
						for (int l = 0; l < blockCount; l++)
						{
							for (int m = 0; m < blockInfo[0][2]; m++)
							{
								blocks[l][m] = codewords[i][m * blockCount + l];
							}
						}
						// Long blocks carry one more data codeword, stored after the interleaved
						// common part; in the example, positions 60 and 61 go to blocks 2 and 3.
						for (int n = shortBlocks; n < blockCount; n++)
						{
							blocks[n][blockInfo[1][2] - 1] = codewords[i][blockInfo[0][2] * blockCount + n - shortBlocks];
						}
						// In the example, dataCount is 2*15 + 2*16 = 62, which is also where the
						// error-correction codewords start.
						int dataCount = shortBlocks * blockInfo[0][2];
						if (longBlocks > 0)
						{
							dataCount += longBlocks * blockInfo[1][2];
						}
						int[] data = new int[dataCount];
						int dataPosition = 0;
						int corrected = -1;
						// The loops rely on long blocks having exactly one more data codeword than
						// short blocks and the same number of error-correction codewords. In the
						// example each block gets 18 EC codewords from position 62 + ecIndex * 4 +
						// blockIndex, ending at 133 of the 134 total.
						for (int blockIndex = 0; blockIndex < blockCount; blockIndex++)
						{
							int blockData = blockInfo[0][2];
							if (blockIndex >= shortBlocks)
							{
								blockData++;
							}
							for (int ecIndex = 0; ecIndex < blockInfo[0][1] - blockInfo[0][2]; ecIndex++)
							{
								blocks[blockIndex][blockData + ecIndex] = codewords[i][dataCount + ecIndex * blockCount + blockIndex];
							}
							// A negative return is treated as failure. On success the first
							// blockData entries of the block are copied out as corrected data,
							// appended in block order.
							corrected = this.rsDecoder.Correct(blocks[blockIndex], blockData, blocks[blockIndex].Length - blockData);
							if (corrected < 0)
							{
								// A single uncorrectable block abandons this candidate; corrected
								// stays negative, so parsing is skipped and the next format copy
								// is tried.
								break;
							}
							for (int dataIndex = 0; dataIndex < blockData; dataIndex++)
							{
								data[dataIndex + dataPosition] = blocks[blockIndex][dataIndex];
							}
							dataPosition += blockData;
						}
						if (corrected >= 0)
						{
							DecodedData decoded = this.DecodeData(data, version);
							if (decoded != null)
							{
								string text = decoded.Text;
								// Corners are measured with the same sampler, so the boundary
								// matches the grid that was actually read.
								Boundary boundary = this.GetCorners(version, sampler);
								int levelLetter;
								// Maps the level index 0 to 3 to a distinct character code each;
								// any other value gives -1.
								switch (level)
								{
								case 0:
									levelLetter = 76;
									break;
								case 1:
									levelLetter = 77;
									break;
								case 2:
									levelLetter = 81;
									break;
								case 3:
									levelLetter = 72;
									break;
								default:
									levelLetter = -1;
									break;
								}
								this.result = new BarcodeCandidate(text, levelLetter, boundary, 0, BarcodeCandidate.Code17, colorVal, decoded.StructuredAppend, inputImage);
								return;
							}
						}
					}
					// For version 1 only, once every format copy fails, the grid is re-read with
					// whole-pixel offsets before moving on to the next version estimate.
					if (version == 1)
					{
						GridPoint offset = new GridPoint();
						// Offsets form square rings of radius 1 to 4 around the unshifted grid.
						// Only points on the ring's edge are used, so ring r has 8r points, 80
						// re-reads in all.
						for (int ring = 1; ring <= 4; ring++)
						{
							for (int dx = -ring; dx <= ring; dx++)
							{
								for (int dy = -ring; dy <= ring; dy++)
								{
									if (System.Math.Abs(dx) == ring || System.Math.Abs(dy) == ring)
									{
										offset.X = dx;
										offset.Y = dy;
										codewords = this.ReadCodewords(version, sampler, iterator, firstMask, secondMask, offset);
										for (int r = 0; r < codewords.Length; r++)
										{
											if (this.rsDecoder == null)
											{
												this.rsDecoder = new ReedSolomonDecoder(BarcodeCandidate.Code17);
											}
											int retryLevel = formats[r].ErrorCorrectionLevel;
											// Version 1 has one block of 26 codewords, so no
											// de-interleaving is needed and the data count comes
											// straight from the table for this level.
											int retryDataCount = QrCodeDecoder.codewordBlocks[1][retryLevel][0][2];
											// The EC count is 26 minus the data count; for level
											// index 0 that is 26 - 19 = 7.
											int retryCorrected = this.rsDecoder.Correct(codewords[r], retryDataCount, 26 - retryDataCount);
											if (retryCorrected >= 0)
											{
												int[] retryData = new int[retryDataCount];
												for (int s = 0; s < retryDataCount; s++)
												{
													retryData[s] = codewords[r][s];
												}
												DecodedData retryDecoded = this.DecodeData(retryData, version);
												if (retryDecoded != null)
												{
													string retryText = retryDecoded.Text;
													Boundary retryBoundary = this.GetCorners(version, sampler);
													int levelLetter;
													switch (retryLevel)
													{
													case 0:
														levelLetter = 76;
														break;
													case 1:
														levelLetter = 77;
														break;
													case 2:
														levelLetter = 81;
														break;
													case 3:
														levelLetter = 72;
														break;
													default:
														levelLetter = -1;
														break;
													}
													this.result = new BarcodeCandidate(retryText, levelLetter, retryBoundary, 0, BarcodeCandidate.Code17, colorVal, retryDecoded.StructuredAppend, inputImage);
													return;
												}
											}
										}
									}
								}
							}
						}
					}
				}
			}
		}

		/// <summary>
		/// Null when construction found no readable candidate.
		/// </summary>
		internal BarcodeCandidate GetResult()
		{
			return this.result;
		}

		/// <summary>
		/// Produces the symbol's outer corners in module order (0,0), (last,0), (last,last),
		/// (0,last). Each corner module's center is pushed outward by half the vector to its
		/// diagonal inner neighbour, since the sampler maps module centers.
		/// </summary>
		private Boundary GetCorners(int version, GridSampler sampler)
		{
			int[] xs = new int[4];
			int[] ys = new int[4];
			// last is the index of the final row or column: 20 for version 1.
			int last = 17 + version * 4 - 1;
			GridPoint module = new GridPoint(0, 0);
			GridPoint point = sampler.MapToImage(module, null, null);
			xs[0] = point.X;
			ys[0] = point.Y;
			module.X = 1;
			module.Y = 1;
			point = sampler.MapToImage(module, null, null);
			// Example: corner center at (100,100) and inner neighbour at (110,110) give 100 + (100
			// - 110) / 2 = 95 on both axes; integer division truncates toward zero.
			xs[0] += (xs[0] - point.X) / 2;
			ys[0] += (ys[0] - point.Y) / 2;
			module.X = last;
			module.Y = 0;
			// The return value is dropped here, and the corner is read from point, the object
			// passed in as the second argument.
			sampler.MapToImage(module, point, null);
			xs[1] = point.X;
			ys[1] = point.Y;
			module.X = last - 1;
			module.Y = 1;
			point = sampler.MapToImage(module, null, null);
			xs[1] += (xs[1] - point.X) / 2;
			ys[1] += (ys[1] - point.Y) / 2;
			module.X = last;
			module.Y = last;
			sampler.MapToImage(module, point, null);
			xs[2] = point.X;
			ys[2] = point.Y;
			module.X = last - 1;
			module.Y = last - 1;
			point = sampler.MapToImage(module, null, null);
			xs[2] += (xs[2] - point.X) / 2;
			ys[2] += (ys[2] - point.Y) / 2;
			module.X = 0;
			module.Y = last;
			sampler.MapToImage(module, point, null);
			xs[3] = point.X;
			ys[3] = point.Y;
			module.X = 1;
			module.Y = last - 1;
			point = sampler.MapToImage(module, null, null);
			xs[3] += (xs[3] - point.X) / 2;
			ys[3] += (ys[3] - point.Y) / 2;
			return new Boundary(xs, ys, 4);
		}

		/// <summary>
		/// Reads the grid in iterator order into bytes, most significant bit first, producing one
		/// byte array per mask (two when secondMask is not -1). It stops after
		/// totalCodewords[version] bytes or when the iterator runs out, leaving any unfilled bytes
		/// zero. A non-null offset shifts every sample.
		/// </summary>
		private int[][] ReadCodewords(int version, GridSampler sampler, GridIterator iterator, int firstMask, int secondMask, GridPoint offset)
		{
			int count = (secondMask != -1) ? 2 : 1;
			int[][] codewords = new int[count][];
			for (int i = 0; i < count; i++)
			{
				codewords[i] = new int[this.totalCodewords[version]];
			}
			GridPoint module = null;
			GridPoint point = null;
			int index = 0;
			// bit walks 128, 64, ..., 1, then wraps to 128 and advances to the next byte.
			int bit = 128;
			while (true)
			{
				module = iterator.Next(module);
				if (module == null)
				{
					break;
				}
				point = sampler.MapToImage(module, point, offset);
				// The same dark/light sample is reused for both masks, so the image is read only
				// once per module.
				bool dark = this.reader.GetLuminance(point.X, point.Y) < this.threshold;
				// A masked module has its bit inverted: a dark module under a true mask gives 0,
				// and a light one gives 1.
				if (dark ^ this.IsMasked(module, firstMask))
				{
					codewords[0][index] |= bit;
				}
				if (secondMask != -1)
				{
					if (dark ^ this.IsMasked(module, secondMask))
					{
						codewords[1][index] |= bit;
					}
				}
				bit /= 2;
				if (bit == 0)
				{
					bit = 128;
					index++;
					// Reads stop exactly at the table's codeword count even if the iterator still
					// has modules left.
					if (index == codewords[0].Length)
					{
						break;
					}
				}
			}
			return codewords;
		}

		/// <summary>
		/// Returns whether mask pattern 0 to 7 inverts the module at (X, Y); any other mask index
		/// returns false, leaving bits as read. Example: mask 0 at (2,3) gives (5 % 2 == 0), which
		/// is false.
		/// </summary>
		private bool IsMasked(GridPoint module, int mask)
		{
			bool masked = false;
			switch (mask)
			{
			case 0:
				masked = ((module.X + module.Y) % 2 == 0);
				break;
			case 1:
				masked = (module.Y % 2 == 0);
				break;
			case 2:
				masked = (module.X % 3 == 0);
				break;
			case 3:
				masked = ((module.X + module.Y) % 3 == 0);
				break;
			case 4:
				masked = ((module.Y / 2 + module.X / 3) % 2 == 0);
				break;
			case 5:
				masked = (module.X * module.Y % 2 + module.X * module.Y % 3 == 0);
				break;
			case 6:
				masked = ((module.X * module.Y % 2 + module.X * module.Y % 3) % 2 == 0);
				break;
			case 7:
				masked = ((module.X * module.Y % 3 + (module.X + module.Y) % 2) % 2 == 0);
				break;
			}
			return masked;
		}

		/// <summary>
		/// Combines the two ReadVersion results, each packed as version + 256 * errors, into an
		/// ordered candidate list.
		/// </summary>
		private int[] EstimateVersions()
		{
			int first = this.ReadVersion(this.finder1, this.finder2, true);
			// Example: 522 unpacks to 2 errors (522 / 256) and version 10 (522 % 256).
			int firstErrors = first / 256;
			first %= 256;
			int second = this.ReadVersion(this.finder1, this.finder3, false);
			int secondErrors = second / 256;
			second %= 256;
			if (first == 0 && second == 0)
			{
				return null;
			}
			int[] versions;
			// A zero second side or agreement gives a single candidate; first is non-zero here
			// because the both-zero case returned already.
			if (second == 0 || first == second)
			{
				versions = new int[1];
				versions[0] = first;
			}
			else
			{
				if (first == 0)
				{
					versions = new int[1];
					versions[0] = second;
				}
				else
				{
					versions = new int[2];
					// With two different versions, the one with fewer bit errors is tried first;
					// on a tie the second side goes first.
					if (firstErrors < secondErrors)
					{
						versions[0] = first;
						versions[1] = second;
					}
					else
					{
						versions[0] = second;
						versions[1] = first;
					}
				}
			}
			return versions;
		}

		/// <summary>
		/// Estimates the version from the spacing between two finder centers measured in module
		/// widths. For estimates of 7 and up it reads the 18-bit version block next to the given
		/// finder. It returns version + 256 * bit errors, or 0 when it cannot settle on a version
		/// of 40 or less.
		/// </summary>
		private int ReadVersion(FinderPattern origin, FinderPattern finder, bool firstSide)
		{
			double dx = finder.GetCenter().X - origin.GetCenter().X;
			double dy = finder.GetCenter().Y - origin.GetCenter().Y;
			// The axis with the larger difference is treated as the main axis, and ratio is the
			// tangent of the tilt relative to it.
			bool horizontal = System.Math.Abs(dx) > System.Math.Abs(dy);
			double ratio = horizontal ? (dy / dx) : (dx / dy);
			int sign = 0;
			if (horizontal)
			{
				sign = ((dx <= 0.0)?-1:1);
			}
			else
			{
				sign = ((dy <= 0.0)?-1:1);
			}
			int barSize;
			// With start and end bars available, the widest start box or tallest end box gives the
			// pattern size. Otherwise the larger bounding dimension of the finder is used.
			if (finder.GetStartBar() != null)
			{
				ArrayList boxes = finder.GetStartBar().GetBoxes();
				barSize = 0;
				foreach (BoundingBox box in boxes)
				{
					if (box.Width > barSize)
					{
						barSize = box.Width;
					}
				}
				boxes = finder.GetEndBar().GetBoxes();
				foreach (BoundingBox box2 in boxes)
				{
					if (box2.Height > barSize)
					{
						barSize = box2.Height;
					}
				}
			}
			else
			{
				barSize = System.Math.Max(finder.GetWidth(), finder.GetHeight());
			}
			double angle = System.Math.Atan(ratio);
			double cos = System.Math.Cos(angle);
			double sin = System.Math.Sin(angle);
			// A tilted square of side s has a bounding width of s * (cos + sin), so dividing
			// undoes the tilt; a bar measurement needs only the cos projection.
			double patternSize = (finder.GetStartBar() != null) ? ((double)barSize * cos) : ((double)barSize / (cos + sin));
			double moduleSize = patternSize / 7.0;
			double distance = finder.GetCenter().DistanceTo(origin.GetCenter());
			// The distance between finder centers is 10 + 4 * version modules. Example: 140 pixels
			// at 5 pixels per module is 28 modules, giving (28 - 10) / 4 = 4.5, which rounds to 5.
			double estimate = (distance / moduleSize - 10.0) / 4.0;
			int version = (int)(estimate + 0.5);
			// Estimates of 6 or less are returned without sampling, with no error count packed in;
			// anything below 1 is raised to 1.
			if (version <= 6)
			{
				if (version < 1)
				{
					version = 1;
				}
				return version;
			}
			double stepX = patternSize / 7.0;
			double stepY = stepX;
			// Samples a 3 by 6 block: i steps 5, 6 and 7 modules back along the main axis from the
			// finder center, and j steps -3 to +2 modules across it, both rotated by the measured
			// angle.
			bool[] bits = new bool[18];
			for (int i = 0; i < 3; i++)
			{
				for (int j = 0; j < 6; j++)
				{
					double offsetX = 0.0;
					double offsetY = 0.0;
					if (firstSide)
					{
						if (horizontal)
						{
							// The four formula pairs differ only in which rotation terms are
							// negated, chosen by firstSide and by the orientation.
							offsetX = (double)(-5 - i) * stepX * cos - (double)(-3 + j) * stepY * sin;
							offsetY = (double)(-5 - i) * stepX * sin + (double)(-3 + j) * stepY * cos;
						}
						else
						{
							offsetX = -(double)(-3 + j) * stepX * cos + (double)(-5 - i) * stepY * sin;
							offsetY = (double)(-3 + j) * stepX * sin + (double)(-5 - i) * stepY * cos;
						}
					}
					else
					{
						if (horizontal)
						{
							offsetX = (double)(-5 - i) * stepX * cos + (double)(-3 + j) * stepY * sin;
							offsetY = (double)(-5 - i) * stepX * sin - (double)(-3 + j) * stepY * cos;
						}
						else
						{
							offsetX = (double)(-3 + j) * stepX * cos + (double)(-5 - i) * stepY * sin;
							offsetY = -(double)(-3 + j) * stepX * sin + (double)(-5 - i) * stepY * cos;
						}
					}
					// sign flips the whole offset when the finder lies in the negative direction
					// from the origin along the main axis.
					offsetX *= (double)sign;
					offsetY *= (double)sign;
					double x = finder.GetCenter().X + offsetX;
					double y = finder.GetCenter().Y + offsetY;
					// Bit index j * 3 + 2 - i: j = 0, i = 0 lands at bit 2, and j = 5, i = 2 at
					// bit 15. A SampleModule result of 0 sets the bit.
					bits[j * 3 + 2 - i] = (this.reader.SampleModule((int)x, (int)y, this.threshold) == 0);
				}
			}
			// ToInt treats bits[0] as the least significant bit.
			int code = this.ToInt(bits);
			for (int k = 0; k < this.versionInfoCodes.Length; k++)
			{
				if (code == this.versionInfoCodes[k])
				{
					return k + 7;
				}
			}
			// Nearest match by Hamming distance over all 18 bits; a tie keeps the lower version.
			// An exact match has already returned, so the count here is at least 1.
			int bestErrors = int.MaxValue;
			int bestIndex = -1;
			for (int l = 0; l < this.versionInfoCodes.Length; l++)
			{
				int difference = code ^ this.versionInfoCodes[l];
				int mask = 131072;
				int errors = 0;
				for (int m = 0; m < 18; m++)
				{
					if ((difference & mask) != 0)
					{
						errors++;
					}
					mask /= 2;
				}
				if (errors < bestErrors)
				{
					bestErrors = errors;
					bestIndex = l;
				}
			}
			// More than 3 differing bits means the block is distrusted: the distance estimate is
			// used if it is at most 40, and 0 otherwise, which EstimateVersions treats as no
			// version.
			if (bestErrors > 3)
			{
				if (version <= 40)
				{
					return version;
				}
				return 0;
			}
			else
			{
				// Example: index 3 with 2 errors packs to 10 + 512 = 522.
				int bestVersion = bestIndex + 7;
				return bestVersion + 256 * bestErrors;
			}
		}

		/// <summary>
		/// Samples the two 15-bit format copies around the finders and decodes each. It returns
		/// null if neither decodes, one entry if they agree or only one decodes, and two entries
		/// when both decode to different values.
		/// </summary>
		private FormatInformation[] ReadFormatInfo(int version)
		{
			bool[][] bits = new bool[2][];
			for (int i = 0; i < 2; i++)
			{
				bits[i] = new bool[15];
			}
			double dx = this.finder2.GetCenter().X - this.finder1.GetCenter().X;
			double dy = this.finder2.GetCenter().Y - this.finder1.GetCenter().Y;
			bool horizontal = System.Math.Abs(dx) > System.Math.Abs(dy);
			// size is the number of modules between finder centers, 14 for version 1, so toSecond
			// / size and toThird / size are one-module steps.
			int size = 10 + version * 4;
			if (horizontal)
			{
				double toSecondX = this.finder2.GetCenter().X - this.finder1.GetCenter().X;
				double toSecondY = this.finder2.GetCenter().Y - this.finder1.GetCenter().Y;
				double toThirdX = this.finder3.GetCenter().X - this.finder1.GetCenter().X;
				double toThirdY = this.finder3.GetCenter().Y - this.finder1.GetCenter().Y;
				for (int j = 0; j < 9; j++)
				{
					double x = this.finder1.GetCenter().X + toSecondX * 5.0 / (double)size + (double)(-3 + j) * toThirdX / (double)size;
					double y = this.finder1.GetCenter().Y + (double)(-3 + j) * toThirdY / (double)size + toSecondY * 5.0 / (double)size;
					// Samples j = 6 and j = 7 both map to index 6, so the j = 7 sample replaces
					// the j = 6 one; bits 0 to 7 come from steps -3 to 2, then 4 and 5.
					int skip = (j <= 6) ? 0 : -1;
					bits[0][j + skip] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
				// The second copy's bits 8 to 14 come from steps -3 to 3 beside finder3.
				for (int k = 0; k < 7; k++)
				{
					double x = this.finder3.GetCenter().X + toSecondX * 5.0 / (double)size + (double)(-3 + k) * toThirdX / (double)size;
					double y = this.finder3.GetCenter().Y + (double)(-3 + k) * toThirdY / (double)size + toSecondY * 5.0 / (double)size;
					bits[1][k + 8] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
				// Indices run downward from 14; l = 6 and l = 7 both map to index 8, so the later
				// sample wins, and l = 8 writes index 7.
				for (int l = 0; l < 9; l++)
				{
					double x = this.finder1.GetCenter().X + (double)(-3 + l) * toSecondX / (double)size + toThirdX * 5.0 / (double)size;
					double y = this.finder1.GetCenter().Y + toThirdY * 5.0 / (double)size + (double)(-3 + l) * toSecondY / (double)size;
					int skip = (l <= 6) ? 0 : 1;
					bits[0][14 - l + skip] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
				// Bits 7 down to 0 of the second copy come from steps -4 to 3 beside finder2.
				for (int m = 0; m < 8; m++)
				{
					double x = this.finder2.GetCenter().X + (double)(-4 + m) * toSecondX / (double)size + toThirdX * 5.0 / (double)size;
					double y = this.finder2.GetCenter().Y + toThirdY * 5.0 / (double)size + (double)(-4 + m) * toSecondY / (double)size;
					bits[1][7 - m] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
			}
			else
			{
				double toThirdX = this.finder3.GetCenter().X - this.finder1.GetCenter().X;
				double toThirdY = this.finder3.GetCenter().Y - this.finder1.GetCenter().Y;
				double toSecondX = this.finder2.GetCenter().X - this.finder1.GetCenter().X;
				double toSecondY = this.finder2.GetCenter().Y - this.finder1.GetCenter().Y;
				for (int n = 0; n < 9; n++)
				{
					double x = this.finder1.GetCenter().X + (double)(-3 + n) * toThirdX / (double)size + toSecondX * 5.0 / (double)size;
					double y = this.finder1.GetCenter().Y + toSecondY * 5.0 / (double)size + (double)(-3 + n) * toThirdY / (double)size;
					int skip = (n <= 6) ? 0 : -1;
					bits[0][n + skip] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
				for (int k = 0; k < 7; k++)
				{
					double x = this.finder3.GetCenter().X + (double)(-3 + k) * toThirdX / (double)size + toSecondX * 5.0 / (double)size;
					double y = this.finder3.GetCenter().Y + toSecondY * 5.0 / (double)size + (double)(-3 + k) * toThirdY / (double)size;
					bits[1][k + 8] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
				for (int l = 0; l < 9; l++)
				{
					double x = this.finder1.GetCenter().X + toThirdX * 5.0 / (double)size + (double)(-3 + l) * toSecondX / (double)size;
					double y = this.finder1.GetCenter().Y + (double)(-3 + l) * toSecondY / (double)size + toThirdY * 5.0 / (double)size;
					int skip = (l <= 6) ? 0 : 1;
					bits[0][14 - l + skip] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
				for (int m = 0; m < 8; m++)
				{
					double x = this.finder2.GetCenter().X + toThirdX * 5.0 / (double)size + (double)(-4 + m) * toSecondX / (double)size;
					double y = this.finder2.GetCenter().Y + (double)(-4 + m) * toSecondY / (double)size + toThirdY * 5.0 / (double)size;
					bits[1][7 - m] = (this.reader.GetLuminance((int)x, (int)y) < this.threshold);
				}
			}
			int firstCode = this.ToInt(bits[0]);
			int secondCode = this.ToInt(bits[1]);
			FormatInformation[] formats = null;
			// Identical raw words are decoded once.
			if (firstCode == secondCode)
			{
				FormatInformation format = this.DecodeFormatInfo(firstCode);
				if (format != null)
				{
					formats = new FormatInformation[1];
					formats[0] = format;
				}
			}
			else
			{
				FormatInformation firstFormat = this.DecodeFormatInfo(firstCode);
				FormatInformation secondFormat = this.DecodeFormatInfo(secondCode);
				if (firstFormat != null && secondFormat != null)
				{
					// Two copies that decode to the same format, for example after correcting
					// different bit errors, collapse to one entry.
					if (firstFormat.IsSameAs(secondFormat))
					{
						formats = new FormatInformation[1];
						formats[0] = firstFormat;
					}
					else
					{
						formats = new FormatInformation[2];
						formats[0] = firstFormat;
						formats[1] = secondFormat;
					}
				}
				else
				{
					// When only one copy decodes, it is used alone.
					if (firstFormat != null)
					{
						formats = new FormatInformation[1];
						formats[0] = firstFormat;
					}
					else
					{
						if (secondFormat != null)
						{
							formats = new FormatInformation[1];
							formats[0] = secondFormat;
						}
					}
				}
			}
			return formats;
		}

		/// <summary>
		/// The one-argument form decodes with type 2.
		/// </summary>
		private FormatInformation DecodeFormatInfo(int code)
		{
			return this.DecodeFormatInfo(code, 2);
		}

		private FormatInformation DecodeFormatInfo(int code, int type)
		{
			// The word is XORed with one of two constants chosen by type before it is compared
			// with the table.
			code ^= ((type != 2) ? 10277 : 21522);
			for (int i = 0; i < this.formatInfoCodes.Length; i++)
			{
				if (code == this.formatInfoCodes[i])
				{
					// Worked example: 9953 has bits 13 and 10 set, so the level is (9953 & 24576)
					// >> 13 = 1 and the mask is (9953 & 7168) >> 10 = 1.
					int level = (code & 24576) >> 13;
					int mask = (code & 7168) >> 10;
					return new FormatInformation(level, mask, type, 0);
				}
			}
			// Nearest table entry by Hamming distance over the 15 bits; on a tie the earlier entry
			// is kept.
			int bestErrors = int.MaxValue;
			int bestIndex = -1;
			for (int j = 0; j < this.formatInfoCodes.Length; j++)
			{
				int difference = code ^ this.formatInfoCodes[j];
				int bit = 16384;
				int errors = 0;
				for (int k = 0; k < 15; k++)
				{
					if ((difference & bit) != 0)
					{
						errors++;
					}
					bit /= 2;
				}
				if (errors < bestErrors)
				{
					bestErrors = errors;
					bestIndex = j;
				}
			}
			// More than 3 differing bits is rejected; otherwise the matched entry's fields are
			// returned along with the error count.
			if (bestErrors > 3)
			{
				return null;
			}
			code = this.formatInfoCodes[bestIndex];
			int bestLevel = (code & 24576) >> 13;
			int bestMask = (code & 7168) >> 10;
			return new FormatInformation(bestLevel, bestMask, type, bestErrors);
		}

		/// <summary>
		/// Packs bits with bits[0] as the least significant: {true, false, true} gives 5.
		/// </summary>
		private int ToInt(bool[] bits)
		{
			int value = 0;
			int weight = 1;
			int count = bits.Length;
			for (int i = 0; i < count; i++)
			{
				if (bits[i])
				{
					value += weight;
				}
				weight *= 2;
			}
			return value;
		}

		/// <summary>
		/// Parses the corrected data bits as a sequence of 4-bit mode headers and segments,
		/// appending text and recording any structured-append header. Parsing stops on mode 0, on
		/// an unrecognized mode, or when fewer than 4 bits remain, and the text read so far is
		/// kept.
		/// </summary>
		private DecodedData DecodeData(int[] codewords, int version)
		{
			int position = 0;
			string text = "";
			int[] structuredAppend = null;
			while (true)
			{
				if (codewords.Length * 8 - position < 4)
				{
					break;
				}
				int mode = this.ReadBits(4, position, codewords);
				position += 4;
				if (mode == 0)
				{
					break;
				}
				if (mode == 1)
				{
					byte countBits;
					// Count-field widths depend on the version range 1-9, 10-26 or 27 and up; this
					// one is 10, 12 or 14 bits.
					if (version <= 9)
					{
						countBits = 10;
					}
					else
					{
						if (version <= 26)
						{
							countBits = 12;
						}
						else
						{
							countBits = 14;
						}
					}
					int count = this.ReadBits((int)countBits, position, codewords);
					position += (int)countBits;
					// Digits come in groups of three in 10 bits, with a final group of two in 7
					// bits or one in 4 bits. Example: a count of 5 reads a 10-bit group such as
					// 123, then a 7-bit value 4, padded to "04".
					int remaining = count;
					while (remaining > 0)
					{
						byte valueBits;
						byte digits;
						if (remaining >= 3)
						{
							valueBits = 10;
							digits = 3;
						}
						else
						{
							if (remaining == 2)
							{
								valueBits = 7;
								digits = 2;
							}
							else
							{
								valueBits = 4;
								digits = 1;
							}
						}
						int value = this.ReadBits((int)valueBits, position, codewords);
						position += (int)valueBits;
						string str = Convert.ToString(value);
						while (str.Length < (int)digits)
						{
							str = "0" + str;
						}
						text += str;
						// Subtracting 3 even after a shorter final group drives remaining to zero
						// or below, which ends the loop.
						remaining -= 3;
					}
				}
				else
				{
					if (mode == 2)
					{
						// Count-field widths for this mode are 9, 11 or 13 bits across the same
						// version ranges.
						byte countBits;
						if (version <= 9)
						{
							countBits = 9;
						}
						else
						{
							if (version <= 26)
							{
								countBits = 11;
							}
							else
							{
								countBits = 13;
							}
						}
						int count = this.ReadBits((int)countBits, position, codewords);
						position += (int)countBits;
						int remaining = count;
						while (remaining > 0)
						{
							byte valueBits;
							if (remaining >= 2)
							{
								valueBits = 11;
							}
							else
							{
								valueBits = 6;
							}
							int value = this.ReadBits((int)valueBits, position, codewords);
							position += (int)valueBits;
							// A pair packs first * 45 + second in 11 bits: value 461 gives index
							// 10 then 11, "A" then "B". A single trailing character uses 6 bits.
							if (remaining >= 2)
							{
								text += Convert.ToString(this.alphanumericChars[value / 45]);
							}
							text += Convert.ToString(this.alphanumericChars[value % 45]);
							remaining -= 2;
						}
					}
					else
					{
						if (mode == 4)
						{
							// Both upper version ranges use a 16-bit count here.
							byte countBits;
							if (version <= 9)
							{
								countBits = 8;
							}
							else
							{
								if (version <= 26)
								{
									countBits = 16;
								}
								else
								{
									countBits = 16;
								}
							}
							int count = this.ReadBits((int)countBits, position, codewords);
							position += (int)countBits;
							while (count > 0)
							{
								byte valueBits = 8;
								int value = this.ReadBits((int)valueBits, position, codewords);
								position += (int)valueBits;
								if (value == -1)
								{
									break;
								}
								// Each byte becomes the character with that code, with no
								// character-set conversion.
								text += Convert.ToString(Convert.ToChar(value));
								count--;
							}
						}
						else
						{
							if (mode == 8)
							{
								// Count-field widths for this mode are 8, 10 or 12 bits.
								byte countBits;
								if (version <= 9)
								{
									countBits = 8;
								}
								else
								{
									if (version <= 26)
									{
										countBits = 10;
									}
									else
									{
										countBits = 12;
									}
								}
								int count = this.ReadBits((int)countBits, position, codewords);
								position += (int)countBits;
								while (count > 0)
								{
									byte valueBits = 13;
									int value = this.ReadBits((int)valueBits, position, codewords);
									position += (int)valueBits;
									// Each 13-bit value splits into high = value / 192 and low =
									// value % 192. One of two offsets is added depending on
									// whether high is below 31, and the two bytes of the result
									// are appended as separate characters. Example: value 1 gives
									// 1 + 33088 = 33089, so characters 129 and 65.
									int low = value % 192;
									int high = value / 192;
									int shiftJis = high * 256 + low;
									if (high < 31)
									{
										shiftJis += 33088;
									}
									else
									{
										shiftJis += 49472;
									}
									text += Convert.ToString(Convert.ToChar(shiftJis / 256));
									text += Convert.ToString(Convert.ToChar(shiftJis % 256));
									count--;
								}
							}
							else
							{
								// Reads a 4-bit sequence index, a 4-bit total stored one less than
								// the count, and an 8-bit parity. The array holds sequence, total
								// + 1 and parity, so a later header of this kind replaces an
								// earlier one.
								if (mode == 3)
								{
									byte fieldBits = 4;
									int sequence = this.ReadBits((int)fieldBits, position, codewords);
									position += (int)fieldBits;
									fieldBits = 4;
									int total = this.ReadBits((int)fieldBits, position, codewords);
									position += (int)fieldBits;
									fieldBits = 8;
									int parity = this.ReadBits((int)fieldBits, position, codewords);
									position += (int)fieldBits;
									structuredAppend = new int[3];
									structuredAppend[0] = sequence;
									structuredAppend[1] = total + 1;
									structuredAppend[2] = parity;
								}
								else
								{
									// Mode 5 consumes no bits beyond its header, and parsing
									// continues with the next header.
									if (mode != 5)
									{
										if (mode == 9)
										{
											// Mode 9 is followed by 8 bits that are read and
											// discarded.
											byte fieldBits = 8;
											this.ReadBits((int)fieldBits, position, codewords);
											position += (int)fieldBits;
										}
										else
										{
											// Modes 7, 14 and 15 carry a variable-length field
											// that is skipped; any other mode ends parsing.
											if (mode != 7 && mode != 14 && mode != 15)
											{
												break;
											}
											// A leading 0 flag means 7 more bits; 1 then 0 means
											// 14; 1 then 1 means 22. The field's value is
											// discarded.
											int fieldBits = 1;
											int firstFlag = this.ReadBits(fieldBits, position, codewords);
											position += fieldBits;
											if (firstFlag == 0)
											{
												fieldBits = 7;
											}
											else
											{
												int secondFlag = this.ReadBits(fieldBits, position, codewords);
												position += fieldBits;
												if (secondFlag == 0)
												{
													fieldBits = 14;
												}
												else
												{
													fieldBits = 22;
												}
											}
											this.ReadBits(fieldBits, position, codewords);
											position += fieldBits;
										}
									}
								}
							}
						}
					}
				}
			}
			return new DecodedData(text, structuredAppend);
		}

		/// <summary>
		/// Reads count bits starting at bit position, most significant first, where bit 0 of the
		/// stream is the top bit of codewords[0]. Example: position 6 and count 4 take the last two
		/// bits of byte 0 and the first two of byte 1.
		/// </summary>
		private int ReadBits(int count, int position, int[] codewords)
		{
			int value = 0;
			for (int i = 0; i < count; i++)
			{
				value <<= 1;
				int index = (position + i) / 8;
				int shift = 7 - (position + i) % 8;
				if ((codewords[index] & (1 << shift)) != 0)
				{
					value |= 1;
				}
			}
			return value;
		}

		/// <summary>
		/// Fills the block-layout table once per type; an entry row index is the version, so row 0
		/// is padding, and rows 1 to 40 each hold four level entries.
		/// </summary>
		static QrCodeDecoder()
		{
			codewordBlocks = new int[][][][]
			{
				new int[][][]
				{
					new int[][] { new int[] { -1 } },
					new int[][] { new int[] { -1 } },
					new int[][] { new int[] { -1 } },
					new int[][] { new int[] { -1 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 1, 26, 19 } },
					new int[][] { new int[] { 1, 26, 16 } },
					new int[][] { new int[] { 1, 26, 13 } },
					new int[][] { new int[] { 1, 26, 9 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 1, 44, 34 } },
					new int[][] { new int[] { 1, 44, 28 } },
					new int[][] { new int[] { 1, 44, 22 } },
					new int[][] { new int[] { 1, 44, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 1, 70, 55 } },
					new int[][] { new int[] { 1, 70, 44 } },
					new int[][] { new int[] { 2, 35, 17 } },
					new int[][] { new int[] { 2, 35, 13 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 1, 100, 80 } },
					new int[][] { new int[] { 2, 50, 32 } },
					new int[][] { new int[] { 2, 50, 24 } },
					new int[][] { new int[] { 4, 25, 9 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 1, 134, 108 } },
					new int[][] { new int[] { 2, 67, 43 } },
					new int[][] { new int[] { 2, 33, 15 }, new int[] { 2, 34, 16 } },
					new int[][] { new int[] { 2, 33, 11 }, new int[] { 2, 34, 12 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 86, 68 } },
					new int[][] { new int[] { 4, 43, 27 } },
					new int[][] { new int[] { 4, 43, 19 } },
					new int[][] { new int[] { 4, 43, 15 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 98, 78 } },
					new int[][] { new int[] { 4, 49, 31 } },
					new int[][] { new int[] { 2, 32, 14 }, new int[] { 4, 33, 15 } },
					new int[][] { new int[] { 4, 39, 13 }, new int[] { 1, 40, 14 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 121, 97 } },
					new int[][] { new int[] { 2, 60, 38 }, new int[] { 2, 61, 39 } },
					new int[][] { new int[] { 4, 40, 18 }, new int[] { 2, 41, 19 } },
					new int[][] { new int[] { 4, 40, 14 }, new int[] { 2, 41, 15 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 146, 116 } },
					new int[][] { new int[] { 3, 58, 36 }, new int[] { 2, 59, 37 } },
					new int[][] { new int[] { 4, 36, 16 }, new int[] { 4, 37, 17 } },
					new int[][] { new int[] { 4, 36, 12 }, new int[] { 4, 37, 13 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 86, 68 }, new int[] { 2, 87, 69 } },
					new int[][] { new int[] { 4, 69, 43 }, new int[] { 1, 70, 44 } },
					new int[][] { new int[] { 6, 43, 19 }, new int[] { 2, 44, 20 } },
					new int[][] { new int[] { 6, 43, 15 }, new int[] { 2, 44, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 4, 101, 81 } },
					new int[][] { new int[] { 1, 80, 50 }, new int[] { 4, 81, 51 } },
					new int[][] { new int[] { 4, 50, 22 }, new int[] { 4, 51, 23 } },
					new int[][] { new int[] { 3, 36, 12 }, new int[] { 8, 37, 13 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 116, 92 }, new int[] { 2, 117, 93 } },
					new int[][] { new int[] { 6, 58, 36 }, new int[] { 2, 59, 37 } },
					new int[][] { new int[] { 4, 46, 20 }, new int[] { 6, 47, 21 } },
					new int[][] { new int[] { 7, 42, 14 }, new int[] { 4, 43, 15 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 4, 133, 107 } },
					new int[][] { new int[] { 8, 59, 37 }, new int[] { 1, 60, 38 } },
					new int[][] { new int[] { 8, 44, 20 }, new int[] { 4, 45, 21 } },
					new int[][] { new int[] { 12, 33, 11 }, new int[] { 4, 34, 12 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 3, 145, 115 }, new int[] { 1, 146, 116 } },
					new int[][] { new int[] { 4, 64, 40 }, new int[] { 5, 65, 41 } },
					new int[][] { new int[] { 11, 36, 16 }, new int[] { 5, 37, 17 } },
					new int[][] { new int[] { 11, 36, 12 }, new int[] { 5, 37, 13 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 5, 109, 87 }, new int[] { 1, 110, 88 } },
					new int[][] { new int[] { 5, 65, 41 }, new int[] { 5, 66, 42 } },
					new int[][] { new int[] { 5, 54, 24 }, new int[] { 7, 55, 25 } },
					new int[][] { new int[] { 11, 36, 12 }, new int[] { 7, 37, 13 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 5, 122, 98 }, new int[] { 1, 123, 99 } },
					new int[][] { new int[] { 7, 73, 45 }, new int[] { 3, 74, 46 } },
					new int[][] { new int[] { 15, 43, 19 }, new int[] { 2, 44, 20 } },
					new int[][] { new int[] { 3, 45, 15 }, new int[] { 13, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 1, 135, 107 }, new int[] { 5, 136, 108 } },
					new int[][] { new int[] { 10, 74, 46 }, new int[] { 1, 75, 47 } },
					new int[][] { new int[] { 1, 50, 22 }, new int[] { 15, 51, 23 } },
					new int[][] { new int[] { 2, 42, 14 }, new int[] { 17, 43, 15 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 5, 150, 120 }, new int[] { 1, 151, 121 } },
					new int[][] { new int[] { 9, 69, 43 }, new int[] { 4, 70, 44 } },
					new int[][] { new int[] { 17, 50, 22 }, new int[] { 1, 51, 23 } },
					new int[][] { new int[] { 2, 42, 14 }, new int[] { 19, 43, 15 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 3, 141, 113 }, new int[] { 4, 142, 114 } },
					new int[][] { new int[] { 3, 70, 44 }, new int[] { 11, 71, 45 } },
					new int[][] { new int[] { 17, 47, 21 }, new int[] { 4, 48, 22 } },
					new int[][] { new int[] { 9, 39, 13 }, new int[] { 16, 40, 14 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 3, 135, 107 }, new int[] { 5, 136, 108 } },
					new int[][] { new int[] { 3, 67, 41 }, new int[] { 13, 68, 42 } },
					new int[][] { new int[] { 15, 54, 24 }, new int[] { 5, 55, 25 } },
					new int[][] { new int[] { 15, 43, 15 }, new int[] { 10, 44, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 4, 144, 116 }, new int[] { 4, 145, 117 } },
					new int[][] { new int[] { 17, 68, 42 } },
					new int[][] { new int[] { 17, 50, 22 }, new int[] { 6, 51, 23 } },
					new int[][] { new int[] { 19, 46, 16 }, new int[] { 6, 47, 17 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 2, 139, 111 }, new int[] { 7, 140, 112 } },
					new int[][] { new int[] { 17, 74, 46 } },
					new int[][] { new int[] { 7, 54, 24 }, new int[] { 16, 55, 25 } },
					new int[][] { new int[] { 34, 37, 13 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 4, 151, 121 }, new int[] { 5, 152, 122 } },
					new int[][] { new int[] { 4, 75, 47 }, new int[] { 14, 76, 48 } },
					new int[][] { new int[] { 11, 54, 24 }, new int[] { 14, 55, 25 } },
					new int[][] { new int[] { 16, 45, 15 }, new int[] { 14, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 6, 147, 117 }, new int[] { 4, 148, 118 } },
					new int[][] { new int[] { 6, 73, 45 }, new int[] { 14, 74, 46 } },
					new int[][] { new int[] { 11, 54, 24 }, new int[] { 16, 55, 25 } },
					new int[][] { new int[] { 30, 46, 16 }, new int[] { 2, 47, 17 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 8, 132, 106 }, new int[] { 4, 133, 107 } },
					new int[][] { new int[] { 8, 75, 47 }, new int[] { 13, 76, 48 } },
					new int[][] { new int[] { 7, 54, 24 }, new int[] { 22, 55, 25 } },
					new int[][] { new int[] { 22, 45, 15 }, new int[] { 13, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 10, 142, 114 }, new int[] { 2, 143, 115 } },
					new int[][] { new int[] { 19, 74, 46 }, new int[] { 4, 75, 47 } },
					new int[][] { new int[] { 28, 50, 22 }, new int[] { 6, 51, 23 } },
					new int[][] { new int[] { 33, 46, 16 }, new int[] { 4, 47, 17 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 8, 152, 122 }, new int[] { 4, 153, 123 } },
					new int[][] { new int[] { 22, 73, 45 }, new int[] { 3, 74, 46 } },
					new int[][] { new int[] { 8, 53, 23 }, new int[] { 26, 54, 24 } },
					new int[][] { new int[] { 12, 45, 15 }, new int[] { 28, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 3, 147, 117 }, new int[] { 10, 148, 118 } },
					new int[][] { new int[] { 3, 73, 45 }, new int[] { 23, 74, 46 } },
					new int[][] { new int[] { 4, 54, 24 }, new int[] { 31, 55, 25 } },
					new int[][] { new int[] { 11, 45, 15 }, new int[] { 31, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 7, 146, 116 }, new int[] { 7, 147, 117 } },
					new int[][] { new int[] { 21, 73, 45 }, new int[] { 7, 74, 46 } },
					new int[][] { new int[] { 1, 53, 23 }, new int[] { 37, 54, 24 } },
					new int[][] { new int[] { 19, 45, 15 }, new int[] { 26, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 5, 145, 115 }, new int[] { 10, 146, 116 } },
					new int[][] { new int[] { 19, 75, 47 }, new int[] { 10, 76, 48 } },
					new int[][] { new int[] { 15, 54, 24 }, new int[] { 25, 55, 25 } },
					new int[][] { new int[] { 23, 45, 15 }, new int[] { 25, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 13, 145, 115 }, new int[] { 3, 146, 116 } },
					new int[][] { new int[] { 2, 74, 46 }, new int[] { 29, 75, 47 } },
					new int[][] { new int[] { 42, 54, 24 }, new int[] { 1, 55, 25 } },
					new int[][] { new int[] { 23, 45, 15 }, new int[] { 28, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 17, 145, 115 } },
					new int[][] { new int[] { 10, 74, 46 }, new int[] { 23, 75, 47 } },
					new int[][] { new int[] { 10, 54, 24 }, new int[] { 35, 55, 25 } },
					new int[][] { new int[] { 19, 45, 15 }, new int[] { 35, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 17, 145, 115 }, new int[] { 1, 146, 116 } },
					new int[][] { new int[] { 14, 74, 46 }, new int[] { 21, 75, 47 } },
					new int[][] { new int[] { 29, 54, 24 }, new int[] { 19, 55, 25 } },
					new int[][] { new int[] { 11, 45, 15 }, new int[] { 46, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 13, 145, 115 }, new int[] { 6, 146, 116 } },
					new int[][] { new int[] { 14, 74, 46 }, new int[] { 23, 75, 47 } },
					new int[][] { new int[] { 44, 54, 24 }, new int[] { 7, 55, 25 } },
					new int[][] { new int[] { 59, 46, 16 }, new int[] { 1, 47, 17 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 12, 151, 121 }, new int[] { 7, 152, 122 } },
					new int[][] { new int[] { 12, 75, 47 }, new int[] { 26, 76, 48 } },
					new int[][] { new int[] { 39, 54, 24 }, new int[] { 14, 55, 25 } },
					new int[][] { new int[] { 22, 45, 15 }, new int[] { 41, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 6, 151, 121 }, new int[] { 14, 152, 122 } },
					new int[][] { new int[] { 6, 75, 47 }, new int[] { 34, 76, 48 } },
					new int[][] { new int[] { 46, 54, 24 }, new int[] { 10, 55, 25 } },
					new int[][] { new int[] { 2, 45, 15 }, new int[] { 64, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 17, 152, 122 }, new int[] { 4, 153, 123 } },
					new int[][] { new int[] { 29, 74, 46 }, new int[] { 14, 75, 47 } },
					new int[][] { new int[] { 49, 54, 24 }, new int[] { 10, 55, 25 } },
					new int[][] { new int[] { 24, 45, 15 }, new int[] { 46, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 4, 152, 122 }, new int[] { 18, 153, 123 } },
					new int[][] { new int[] { 13, 74, 46 }, new int[] { 32, 75, 47 } },
					new int[][] { new int[] { 48, 54, 24 }, new int[] { 14, 55, 25 } },
					new int[][] { new int[] { 42, 45, 15 }, new int[] { 32, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 20, 147, 117 }, new int[] { 4, 148, 118 } },
					new int[][] { new int[] { 40, 75, 47 }, new int[] { 7, 76, 48 } },
					new int[][] { new int[] { 43, 54, 24 }, new int[] { 22, 55, 25 } },
					new int[][] { new int[] { 10, 45, 15 }, new int[] { 67, 46, 16 } }
				},
				new int[][][]
				{
					new int[][] { new int[] { 19, 148, 118 }, new int[] { 6, 149, 119 } },
					new int[][] { new int[] { 18, 75, 47 }, new int[] { 31, 76, 48 } },
					new int[][] { new int[] { 34, 54, 24 }, new int[] { 34, 55, 25 } },
					new int[][] { new int[] { 20, 45, 15 }, new int[] { 61, 46, 16 } }
				}
			};
		}
	}
}
