<?xml version="1.0" encoding="utf-8"?>
<!-- Shows a meet's web XML (NAME.web.xml, written by WebXMLWriter) as one HTML page. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8"/>
  <xsl:variable name="stats" select="/Meet/@ShowStats = 'true'"/>

  <xsl:template match="/Meet">
    <html>
      <head><title><xsl:value-of select="@Name"/></title></head>
      <body>
        <h1><xsl:value-of select="@Name"/></h1>
        <xsl:apply-templates select="Team"/>
        <xsl:apply-templates select="Mat"/>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="Team">
    <h2 style="color:{@Color}"><xsl:value-of select="@Name"/> (<xsl:value-of select="@Symbol"/>)</h2>
    <table border="1">
      <tr>
        <th>Name</th>
        <xsl:if test="$stats"><th>Age</th><th>Weight</th><th>Experience</th><th>Skill</th></xsl:if>
        <th>Bouts</th>
      </tr>
      <xsl:for-each select="Member">
        <tr>
          <td><xsl:value-of select="@LastName"/>, <xsl:value-of select="@FirstName"/></td>
          <xsl:if test="$stats">
            <td><xsl:value-of select="@Age"/></td>
            <td><xsl:value-of select="@Weight"/></td>
            <td><xsl:value-of select="@Experience"/></td>
            <td><xsl:value-of select="@Skill"/></td>
          </xsl:if>
          <td>
            <xsl:for-each select="Bout">
              <xsl:value-of select="@Number"/>: <xsl:value-of select="@Opponent"/> (<xsl:value-of select="@OppTeam"/>)<br/>
            </xsl:for-each>
          </td>
        </tr>
      </xsl:for-each>
    </table>
  </xsl:template>

  <xsl:template match="Mat">
    <h2><xsl:value-of select="@Name"/></h2>
    <table border="1">
      <tr><th>Bout</th><th>Wrestler 1</th><th>Wrestler 2</th></tr>
      <xsl:for-each select="MatBout">
        <tr>
          <td><xsl:value-of select="@Number"/></td>
          <td><xsl:value-of select="Wrestler1/@Name"/> (<xsl:value-of select="Wrestler1/@Team"/>)</td>
          <td><xsl:value-of select="Wrestler2/@Name"/> (<xsl:value-of select="Wrestler2/@Team"/>)</td>
        </tr>
      </xsl:for-each>
    </table>
  </xsl:template>
</xsl:stylesheet>
