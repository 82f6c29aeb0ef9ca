' Stand-in for the native BASS audio library (not to be had here). The Bass.Net stand-in does the engine's work; this file carries the version that gallera's About shows.
