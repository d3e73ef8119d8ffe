<?xml version="1.0"?>
<!-- Turns a Portable Script (.psf) file into the information page that /i shows. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html"/>
  <xsl:template match="/psf">
    <html>
      <head><title>Portable Script</title></head>
      <body>
        <h1>Portable Script</h1>
        <p>Schema version <xsl:value-of select="@schema"/></p>
        <xsl:for-each select="script">
          <h2><xsl:value-of select="@file"/></h2>
          <table border="1">
            <tr><td>Language</td><td><xsl:value-of select="@language"/></td></tr>
            <tr><td>Modified</td><td><xsl:value-of select="@modified"/></td></tr>
            <xsl:for-each select="*[local-name() != 'source']">
              <tr><td><xsl:value-of select="local-name()"/></td><td><xsl:value-of select="."/></td></tr>
            </xsl:for-each>
          </table>
          <pre><xsl:value-of select="source"/></pre>
        </xsl:for-each>
      </body>
    </html>
  </xsl:template>
</xsl:stylesheet>
