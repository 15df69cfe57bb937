/*
 * Generates a random, already solved Kakuro grid on top of a layout of info cells taken from
 * InfoTemplates.getTemplate. The constructor allocates square jagged arrays indexed [x][y] and
 * counts the info cells. Only when there are more than 14 does it call initBoard to place digits
 * and clue sums, then copy the placed digits into keyValueArray. With 14 or fewer info cells every
 * value array stays all zeros. failcount lives for one Board and carries across initBoard's
 * recursive retries.
 */
using System;
using System.Windows.Forms;


namespace Kakuro
{
	/// <summary>
    /// Creates a Board of the specified size
	/// </summary>
    public class Board
    {
        /// <summary>
        /// True marks an info (clue) cell and false a cell the player fills; the other arrays are
        /// built size by size to match it.
        /// </summary>
        public bool[][] infoArray;
        /// <summary>
        /// For an info cell, the sum of the run that follows it along the second index.
        /// </summary>
        public int[][] valueDownArray;
        /// <summary>
        /// For an info cell, the sum of the run that follows it along the first index.
        /// </summary>
        public int[][] valueRightArray;
        public int[][] cellValueArray;
        public int[][] keyValueArray;

        private int failcount = 0;

        public Board(int size)
        {
            infoArray = InfoTemplates.getTemplate(size);
            valueDownArray = new int[size][];
            valueRightArray = new int[size][];
            cellValueArray = new int[size][];
            keyValueArray = new int[size][];

            for (int i = 0; i < size; i++)
            {
                valueDownArray[i] = new int[size];
                valueRightArray[i] = new int[size];
                cellValueArray[i] = new int[size];
                keyValueArray[i] = new int[size];
            }

            int infoCount = 0;
            for (int x = 0; x < size; x++)
            {
                for (int y = 0; y < size; y++)
                {
                    if (infoArray[x][y])
                        infoCount++;
                }
            }

            if (infoCount > 14)
            {
                initBoard(size);
                for (int x = 0; x < size; x++)
                {
                    for (int y = 0; y < size; y++)
                    {
                        // Copies int values element by element, so later changes to cellValueArray
                        // leave this solution unchanged.
                        keyValueArray[x][y] = cellValueArray[x][y];
                    }
                }
            }
        }

        /// <summary>
        /// Fills every player cell with a digit from 1 to 9 that does not occur in the same
        /// horizontal or vertical run, then writes each info cell's clue sums. On a dead end it
        /// clears all cells and starts over by recursion, up to 100 retries.
        /// </summary>
        private void initBoard(int size)
        {
            // Once more than 100 retries have failed, this returns without filling anything. The
            // cells are all zero from the last reset and no sums are written, so the constructor
            // copies zeros into keyValueArray.
            if (failcount > 100)
            {
                MessageBox.Show("Failed to create board\nPlease try again...","Kakuro");
                return;
            }

            // A new Random on each retry is seeded from the clock plus failcount, so retries
            // within the same tick get different seeds.
            Random rand = new Random((int)DateTime.Now.Ticks + failcount);

            for (int x = 0; x < size; x++)
            {
                for (int y = 0; y < size; y++)
                {
                    if (infoArray[x][y])
                        continue;

                    // Gathers as digits the values already in this cell's column and row runs,
                    // each run stopping at an info cell or the grid edge. Cells not yet filled
                    // hold 0 and add "0", which never matches a candidate from 1 to 9.
                    string val = "";

                    for (int xrand = x-1; xrand >= 0; xrand--)
                    {
                        if (infoArray[xrand][y])
                            break;
                        val += cellValueArray[xrand][y].ToString();
                    }
                    for (int xrand = x+1; xrand < size; xrand++)
                    {
                        if (infoArray[xrand][y])
                            break;
                        val += cellValueArray[xrand][y].ToString();
                    }
                    for (int yrand = y-1; yrand >= 0; yrand--)
                    {
                        if (infoArray[x][yrand])
                            break;
                        val += cellValueArray[x][yrand].ToString();
                    }
                    for (int yrand = y+1; yrand < size; yrand++)
                    {
                        if (infoArray[x][yrand])
                            break;
                        val += cellValueArray[x][yrand].ToString();
                    }

                    // Candidates are the digits 1 to 9 absent from val; for example, val "3074"
                    // leaves "1256789".
                    string allowed = "";
                    for (int i = 1; i < 10; i++)
                    {
                        if (val.IndexOf(i.ToString()) < 0)
                            allowed += i.ToString();
                    }
                    // All nine digits are already used by the two runs, so this cell has no legal
                    // value and the whole grid is cleared and regenerated.
                    if (allowed.Length == 0)
                    {
                        for (int a = 0; a < size; a++)
                        {
                            for (int b = 0; b < size; b++)
                            {
                                cellValueArray[a][b] = 0;
                            }
                        }
                        failcount++;
                        initBoard(size);
                        return;
                    }

                    // Picks one candidate uniformly, since Next's upper bound is exclusive and
                    // keeps the index inside allowed.
                    cellValueArray[x][y] = int.Parse(allowed.Substring(rand.Next(0,allowed.Length),1));
                }
            }

            // Second pass: each info cell gets the sum of the player cells that follow it, up to
            // the next info cell or the edge. For example, cells 3 and 4 followed by an info cell
            // give 7; an info cell with no run after it gets 0.
            for (int x = 0; x < size; x++)
            {
                for (int y = 0; y < size; y++)
                {
                    if (infoArray[x][y])
                    {
                        int val = 0;
                        for (int i = 1; true; i++)
                        {
                            if ((x+i >= size) || (infoArray[x+i][y]))  
                                break;

                            val += cellValueArray[x+i][y];
                        }
                        valueRightArray[x][y] = val;

                        val = 0;
                        for (int i = 1; true; i++)
                        {
                            if ((y+i >= size) || (infoArray[x][y+i]))  
                                break;

                            val += cellValueArray[x][y+i];
                        }
                        valueDownArray[x][y] = val;
                    }
                }
            }

        }

    }
}
