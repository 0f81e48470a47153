/*
 * Collects repeated readings of one barcode found in an image and settles them into a single
 * decoded message. A scan-line candidate starts from a start edge, an end edge and one reading.
 * MatchesMessage tests whether another reading fits it, and AddMessage counts that reading.
 * ResolveMessage then votes the readings position by position, decodes the result through an
 * IDecoder and drops the reading table. A candidate built from a four-point Boundary carries its
 * message directly. ComputeBoundary derives the box and quad from the two edges, and OverlapsWith
 * compares two candidates by those edges.
 */
using System;
using System.Collections;

namespace ObtaNex.Barcodes.Reader.Recognition {
    internal class BarcodeCandidate {
        /// <summary>
        /// Type ids that are compared against typeId. Within this class, Code5 suppresses the scan
        /// note in BuildDescription and Code9 turns on the centre test in OverlapsWith.
        /// </summary>
        internal const int Code0 = 0;

        internal const int Code1 = 1;

        internal const int Code2 = 2;

        internal const int Code3 = 3;

        internal const int Code4 = 4;

        internal const int Code5 = 5;

        internal const int Code6 = 6;

        internal const int Code7 = 7;

        internal const int Code8 = 8;

        internal const int Code9 = 9;

        internal const int Code10 = 10;

        internal const int Code11 = 11;

        internal const int Code12 = 12;

        internal const int Code13 = 13;

        internal const int Code14 = 14;

        internal const int Code15 = 15;

        internal const int Code16 = 16;

        internal const int Code17 = 17;

        internal const int Code18 = 18;

        internal const int Code19 = 19;

        internal const int Code20 = 20;

        internal const int Code21 = 21;

        internal const int Code22 = 22;

        internal const int Code23 = 23;

        internal const int Code24 = 24;

        internal const int Code25 = 25;

        internal const int Code26 = 26;

        /// <summary>
        /// -1 means the candidate has no check character, and BuildDescription leaves its checksum
        /// note empty in that case.
        /// </summary>
        private int checkCharPosition;

        private int errorCorrectionLevel;

        private InputImage image;

        /// <summary>
        /// Stays null for scan-line candidates until ResolveMessage or SetMessage assigns it; the
        /// boundary constructor sets it directly.
        /// </summary>
        private string message;

        private int typeId;

        private SymbolEdge startBar;

        private SymbolEdge endBar;

        /// <summary>
        /// Starts at 1 in the scan-line constructor and rises by one with every AddMessage call;
        /// the boundary constructor leaves it at 0.
        /// </summary>
        private int scanCount;

        private int scanDirection;

        private BoundingBox boundingBox;

        private Boundary boundary;

        private BarcodeCandidate parent;

        /// <summary>
        /// Maps each distinct reading to the number of times it was seen. It is null in boundary
        /// candidates and after ResolveMessage, so the methods that use it must run before then.
        /// </summary>
        private Hashtable messageCounts;

        /// <summary>
        /// Fixed by the first reading. MatchesMessage rejects any text of a different length, and
        /// ResolveMessage indexes every reading up to this length.
        /// </summary>
        private int messageLength;

        /// <summary>
        /// Set only when the boundary constructor receives a non-null paras array.
        /// </summary>
        private Pdf417Layout layout;

        /// <summary>
        /// Scan-line candidate: records a single reading seen once. message stays null and the box
        /// and boundary stay unset until ResolveMessage and ComputeBoundary run.
        /// </summary>
        public BarcodeCandidate(string barcodeMsg, int checkCharPos, int errCorrectionLvl, SymbolEdge startBar, SymbolEdge endBar, int typeID, InputImage inputImage) {
            checkCharPosition = checkCharPos;
            errorCorrectionLevel = errCorrectionLvl;
            this.startBar = startBar;
            this.endBar = endBar;
            typeId = typeID;
            scanCount = 1;
            parent = null;
            scanDirection = startBar.GetScanDirection();
            image = inputImage;
            messageCounts = new Hashtable();
            messageCounts.Add(barcodeMsg, 1);
            messageLength = barcodeMsg.Length;
        }

        /// <summary>
        /// Boundary candidate: the four boundary corners, starting at startPt, become the start and
        /// end edges.
        /// </summary>
        public BarcodeCandidate(string barcodeMsg, int errCorrectionLvl, Boundary barcodeBoundary, int startPt, int typeID, int colorVal, int[] paras, InputImage inputImage) {
            message = barcodeMsg;
            errorCorrectionLevel = errCorrectionLvl;
            boundingBox = barcodeBoundary.GetBounds();
            typeId = typeID;
            image = inputImage;
            boundary = barcodeBoundary;
            checkCharPosition = -1;
            scanDirection = -1;
            // Corners are taken modulo 4 so the edges wrap round the quad. For example, startPt =
            // 3 gives a start edge from corner 3 to corner 0 and an end edge from corner 1 to
            // corner 2.
            startBar = new SymbolEdge(new Segment(barcodeBoundary.xpoints[startPt], barcodeBoundary.ypoints[startPt], barcodeBoundary.xpoints[(startPt + 1) % 4], barcodeBoundary.ypoints[(startPt + 1) % 4]), colorVal);
            endBar = new SymbolEdge(new Segment(barcodeBoundary.xpoints[(startPt + 2) % 4], barcodeBoundary.ypoints[(startPt + 2) % 4], barcodeBoundary.xpoints[(startPt + 3) % 4], barcodeBoundary.ypoints[(startPt + 3) % 4]), colorVal);
            if (paras != null) {
                // paras is read as rows, columns and error correction, in that order, matching the
                // Pdf417Layout parameters.
                layout = new Pdf417Layout(paras[0], paras[1], paras[2]);
            }
        }

        /// <summary>
        /// Returns the end edge's two points, cast to int so that any fractional part is dropped;
        /// GetStartPoints does the same for the start edge.
        /// </summary>
        internal IntPoint[] GetEndPoints() {
            IntPoint[] array = new IntPoint[2];
            Segment line = endBar.GetLine();
            Point point = line.GetStart();
            array[0] = new IntPoint((int) point.X, (int) point.Y);
            point = line.GetEnd();
            array[1] = new IntPoint((int) point.X, (int) point.Y);
            return array;
        }

        internal IntPoint[] GetStartPoints() {
            IntPoint[] array = new IntPoint[2];
            Segment line = startBar.GetLine();
            Point point = line.GetStart();
            array[0] = new IntPoint((int) point.X, (int) point.Y);
            point = line.GetEnd();
            array[1] = new IntPoint((int) point.X, (int) point.Y);
            return array;
        }

        internal BoundingBox GetBoundingBox() {
            return boundingBox;
        }

        internal Boundary GetBoundary() {
            return boundary;
        }

        internal int GetCheckCharPosition() {
            return checkCharPosition;
        }

        internal int GetErrorCorrectionLevel() {
            return errorCorrectionLevel;
        }

        internal int GetScanDirection() {
            return scanDirection;
        }

        internal string GetMessage() {
            return message;
        }

        internal Pdf417Layout GetLayout() {
            return layout;
        }

        internal BarcodeCandidate GetParent() {
            return parent;
        }

        internal int GetTypeId() {
            return typeId;
        }

        internal bool HasParent() {
            return parent != null;
        }

        internal string BuildDescription() {
            int checkPosition = GetCheckCharPosition();
            string checkNote;
            // A check position of -1 gives no note; otherwise the note names the last character,
            // the last two characters, or the index.
            if (checkPosition == -1) {
                checkNote = "";
            } else if (checkPosition == GetMessage().Length - 1) {
                checkNote = "  (last char is";
            } else if (checkPosition == GetMessage().Length - 2) {
                checkNote = "  (last two chars are";
            } else {
                checkNote = "  (char MyHashMapTool index " + checkPosition + " is";
            }
            if (checkNote.Length > 0) {
                checkNote += " checksum)";
            }
            string scanNote = null;
            if (GetTypeId() == Code5) {
                scanNote = "";
            } else {
                scanNote = "  scanned: ";
                // Only 90, 180, 270 and 360 add a direction word; any other value, such as -1,
                // leaves just the prefix.
                if (GetScanDirection() == 90) {
                    scanNote += "right";
                } else if (GetScanDirection() == 180) {
                    scanNote += "down";
                } else if (GetScanDirection() == 270) {
                    scanNote += "left";
                } else if (GetScanDirection() == 360) {
                    scanNote += "up";
                }
            }
            GetLayout();
            return "";
        }

        internal SymbolEdge GetStartEdge() {
            return startBar;
        }

        internal SymbolEdge GetEndEdge() {
            return endBar;
        }

        internal int GetScanCount() {
            return scanCount;
        }

        internal void SetScanCount(int count) {
            scanCount = count;
        }

        internal void SetParent(BarcodeCandidate candidate) {
            parent = candidate;
        }

        internal void SetMessage(string text) {
            message = text;
        }

        /// <summary>
        /// Every call increments scanCount, even for a repeated reading. For example, adding the
        /// first reading again gives it a count of 2 and a scanCount of 2.
        /// </summary>
        internal void AddMessage(string text) {
            scanCount += 1;
            if (!messageCounts.Contains(text)) {
                messageCounts.Add(text, 1);
            } else {
                messageCounts[text] = (int) messageCounts[text] + 1;
            }
        }

        internal bool MatchesMessage(string text) {
            if (text.Length != messageLength) {
                return false;
            }
            int matches = 0;
            foreach (string known in messageCounts.Keys) {
                if (known.Equals(text)) {
                    return true;
                }
                matches = 0;
                for (int i = 0; i < messageLength; i++) {
                    if (text[i] != '\uffff' && known[i] != '\uffff' && text[i] == known[i]) {
                        matches++;
                    }
                }
                if (matches >= messageLength / 2) {
                    return true;
                }
            }
            // This line is reached only if no key matched. With no keys at all, matches is 0, so
            // the result is true only when messageLength is 0 or 1.
            return matches >= messageLength / 2;
        }

        /// <summary>
        /// Builds a per-position vote from all readings, decodes the voted string, and falls back
        /// to the best single reading if the decoder allows it. The reading table is then discarded
        /// and typeId is taken from the decoder.
        /// </summary>
        internal bool ResolveMessage(IDecoder decoder) {
            CharAccumulator[] votes = new CharAccumulator[messageLength];
            for (int i = 0; i < messageLength; i++) {
                votes[i] = new CharAccumulator();
            }
            foreach (string reading in messageCounts.Keys) {
                int seen = (int) messageCounts[reading];
                for (int j = 0; j < messageLength; j++) {
                    char c = reading[j];
                    if (c != '\uffff') {
                        // Each character is added once per sighting of its reading, so a reading
                        // seen three times casts three votes at every position it has read.
                        for (int k = 0; k < seen; k++) {
                            votes[j].Add(Convert.ToInt32(c));
                        }
                    }
                }
            }
            bool found = false;
            bool allRead = true;
            string voted = "";
            for (int l = 0; l < messageLength; l++) {
                try {
                    voted += Convert.ToChar(votes[l].GetMostFrequent());
                } catch (Exception) {
                    allRead = false;
                }
            }
            if (allRead) {
                message = decoder.Decode(voted);
                if (message != null) {
                    found = true;
                }
            }
            if (!found && decoder.AcceptsFrequentReading()) {
                ArrayList unusable = new ArrayList();
                foreach (string reading in messageCounts.Keys) {
                    if (reading.IndexOf('\uffff') != -1 || decoder.Decode(reading) == null) {
                        unusable.Add(reading);
                    }
                }
                foreach (string reading in unusable) {
                    messageCounts.Remove(reading);
                }
                if (messageCounts.Count > 0) {
                    int mostSeen = 0;
                    foreach (string reading in messageCounts.Keys) {
                        int seen = (int) messageCounts[reading];
                        // A reading must be seen more than 10 times to win. With counts of 12 and
                        // 15, the 15 wins; with a count of 9 alone, nothing is found. Because the
                        // comparison is strict, the reading met first in Hashtable order wins a
                        // tie.
                        if (seen > 10 && seen > mostSeen) {
                            mostSeen = seen;
                            message = decoder.Decode(reading);
                            found = true;
                        }
                    }
                }
            }
            // After this line, AddMessage, MatchesMessage and ResolveMessage would all dereference
            // a null table, so none of them should be called again.
            messageCounts.Clear();
            messageCounts = null;
            // The type id is replaced by the decoder's, whether or not decoding succeeded.
            typeId = decoder.GetTypeId();
            return found;
        }

        /// <summary>
        /// The bounding box is the union of both edges' bounds. The quad runs start.start,
        /// end.start, end.end, start.end, so when both edges point the same way the corners go
        /// round the shape instead of crossing.
        /// </summary>
        internal void ComputeBoundary() {
            boundingBox = startBar.GetBounds().Union(endBar.GetBounds());
            int[] xpoints = new int[4];
            int[] ypoints = new int[4];
            xpoints[0] = (int) startBar.GetStart().X;
            ypoints[0] = (int) startBar.GetStart().Y;
            xpoints[1] = (int) endBar.GetStart().X;
            ypoints[1] = (int) endBar.GetStart().Y;
            xpoints[2] = (int) endBar.GetEnd().X;
            ypoints[2] = (int) endBar.GetEnd().Y;
            xpoints[3] = (int) startBar.GetEnd().X;
            ypoints[3] = (int) startBar.GetEnd().Y;
            boundary = new Boundary(xpoints, ypoints, 4);
        }

        internal bool OverlapsWith(BarcodeCandidate other) {
            if (startBar == other.startBar || endBar == other.endBar) {
                return true;
            }
            // For type Code9 it is also enough for the centre of this box to lie inside the other box.
            // This test is one-way, so a.OverlapsWith(b) can differ from b.OverlapsWith(a).
            if (GetTypeId() == Code9) {
                BoundingBox box = GetBoundingBox();
                BoundingBox box2 = other.GetBoundingBox();
                // The centre uses integer division; for example, X = 10 and Width = 5 give a
                // centre x of 12.
                IntPoint center = new IntPoint(box.X + box.Width / 2, box.Y + box.Height / 2);
                if (box2.Contains(center)) {
                    return true;
                }
            }
            // Both pairings are tested, so two candidates whose edges were found in opposite order
            // still count as overlapping.
            return (startBar.LiesNear(other.startBar) && endBar.LiesNear(other.endBar)) || (startBar.LiesNear(other.endBar) && endBar.LiesNear(other.startBar));
        }

        /// <summary>
        /// Holds the row count, column count and error-correction value passed in the boundary
        /// constructor's paras array.
        /// </summary>
        internal class Pdf417Layout {
            public int ErrorCorrection;

            public int RowCount;

            public int ColumnCount;

            public Pdf417Layout(int rows, int columns, int errorCorrection) {
                ErrorCorrection = errorCorrection;
                RowCount = rows;
                ColumnCount = columns;
            }
        }
    }
}
