<?xml version="1.0" encoding="utf-8"?>
<!-- Placeholder style library "NR4Blue": the suite ships no style renderer; the StyleManager stand-in (stubs/Infragistics/AppStyling.vb) loads it by name. -->
<styleLibrary name="NR4Blue" />
