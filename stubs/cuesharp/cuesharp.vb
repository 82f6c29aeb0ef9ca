' Stand-in for the CueSharp library (not to be had here). No part of the suite calls it; it carries the file version that gallera's About shows.
