<?xml version="1.0" encoding="utf-8"?>
<!-- Turns the XML of AuthoringPro_Config (XmlSerializer) into the view of its checker settings (TF_Checker). -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>

  <xsl:template match="/AuthoringPro_Config">
    <html>
      <head>
        <meta http-equiv="Content-Type" content="text/html; charset=utf-8"/>
        <title>Checker config - <xsl:value-of select="TemplateName"/></title>
        <link rel="stylesheet" type="text/css" href="style.css"/>
      </head>
      <body>
        <h1>Checker config</h1>
        <table class="summary">
          <tr><th>Template</th><td><xsl:value-of select="TemplateName"/></td></tr>
          <tr><th>Program version</th><td><xsl:value-of select="ProgramVersion"/></td></tr>
        </table>
        <p><a href="Template config.html">Template config</a></p>
        <xsl:choose>
          <xsl:when test="Checker/*">
            <xsl:for-each select="Checker/*">
              <xsl:variable name="n" select="position()"/>
              <ul class="index">
                <xsl:for-each select="*[*]">
                  <li><a href="#c{$n}-{local-name()}"><xsl:value-of select="local-name()"/></a></li>
                </xsl:for-each>
              </ul>
              <xsl:if test="*[not(*)]">
                <table>
                  <xsl:apply-templates select="*[not(*)]" mode="row"/>
                </table>
              </xsl:if>
              <xsl:for-each select="*[*]">
                <h2 id="c{$n}-{local-name()}"><xsl:value-of select="local-name()"/></h2>
                <table>
                  <xsl:apply-templates select="*" mode="row"/>
                </table>
              </xsl:for-each>
            </xsl:for-each>
          </xsl:when>
          <xsl:otherwise>
            <p class="empty">(none)</p>
          </xsl:otherwise>
        </xsl:choose>
      </body>
    </html>
  </xsl:template>

  <!-- A member: a value, or a nested table for a member that has members of its own. -->
  <xsl:template match="*" mode="row">
    <tr>
      <th><xsl:value-of select="local-name()"/></th>
      <td>
        <xsl:choose>
          <xsl:when test="*">
            <table>
              <xsl:apply-templates select="*" mode="row"/>
            </table>
          </xsl:when>
          <xsl:otherwise>
            <xsl:value-of select="."/>
          </xsl:otherwise>
        </xsl:choose>
      </td>
    </tr>
  </xsl:template>
</xsl:stylesheet>
